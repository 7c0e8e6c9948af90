Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Declares no members.
    ''' </summary>
    Public Class SettingsBLL
    End Class
End Namespace
