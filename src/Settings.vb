''' <summary>
''' Default servo settings, the values frmSettings' Reset returns every servo to.
''' </summary>
Module Settings
    Public Const DefaultCenter As Integer = 1500
    Public Const DefaultMin As Integer = 500
    Public Const DefaultMax As Integer = 2500
    Public Const DefaultDirection As Boolean = True
    Public Const DefaultGroup As Byte = 0
    ''' <summary>
    ''' The SendState at which SendValues' configuration states end.
    ''' </summary>
    Public Const GetEnded As Byte = 15
End Module
