Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Holds no members, so an instance carries no settings at all.
    ''' </summary>
    Public Class HospitalSettingsDto
    End Class
End Namespace
