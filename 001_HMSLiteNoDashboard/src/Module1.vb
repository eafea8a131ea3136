''' <summary>
''' Builds one shared database connection string from the application settings.
''' </summary>
Module Module1

    ''' <summary>
    ''' Built once when the module is first used, so later settings changes are ignored.
    ''' </summary>
    Public connection As String = "server=" & My.Settings.conserver & "; user id=" & My.Settings.conusername & ";port="  & My.Settings.conport & "; password=" & My.Settings.conpassword & "; database = " & My.Settings.condatabase & ""
End Module
