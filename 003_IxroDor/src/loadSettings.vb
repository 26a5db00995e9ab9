''' <summary>
''' Settings shared by pForm, helpForm and Language. pForm's Load sets the versions.
''' </summary>
Module loadSettings
    Public ResetSIUM As Boolean = False
    Public WITVersIsUpdate As Boolean = True
    Public WITVersWeb As String = ""
    Public osVersionOS As String = Environment.OSVersion.Version.ToString
    Public InfoWingetUpdObs As String
    Public WarningReset As String
End Module
