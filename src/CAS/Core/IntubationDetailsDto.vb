Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Carries one intubation entry into SaveIntubationDetails, where IsSaved, IsEdited and
    ''' IsRemoved choose whether it is inserted, edited or cancelled.
    ''' </summary>
    Public Class IntubationDetailsDto
        Public Property InsertedDate As Date
        ''' <summary>
        ''' This is a plain Date, so an entry with no removal time still holds Date.MinValue, and
        ''' that is the value saved.
        ''' </summary>
        Public Property RemovededDate As Date
        Public Property PatientNo As String
        Public Property VscSlno As String
        Public Property IPNO As String
        Public Property NsCode As String
        Public Property DoCode As String
        Public Property IBCode As String
        Public Property Remarks As String
        Public Property InsertedBy As String
        Public Property UserCode As String
        ''' <summary>
        ''' Kept as text and converted with CInt only when an edit or a cancel runs.
        ''' </summary>
        Public Property SLNO As String
        Public Property IsSaved As Boolean
        Public Property IsEdited As Boolean
        Public Property IsRemoved As Boolean
    End Class
End Namespace
