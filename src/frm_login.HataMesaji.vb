Partial Public Class frm_login
    ''' <summary>
    ''' The reasons a login attempt is refused, gathered before they are shown together.
    ''' </summary>
    Dim errmesaj As String
End Class
