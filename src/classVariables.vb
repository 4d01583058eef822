''' <summary>
''' What the login leaves for the screens: the user and the open jornada that each save records.
''' NumeroComprobante stays empty for delivery notes, whose history rows are numbered "0".
''' </summary>
Public Class classVariables
    Public Shared Usuario As String = ""
    Public Shared Jornada As String = ""
    Public Shared NumeroComprobante As String = ""
End Class
