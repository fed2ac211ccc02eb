' Exposes a user32 SystemParametersInfo binding and a five-member Style enumeration.
Imports System.Runtime.InteropServices

Public NotInheritable Class NativeMethods
    ''' <summary>
    ''' With no CharSet given, the string is marshaled as ANSI.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SystemParametersInfo")>
    Public Shared Function SystemParametersInfo(ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
    End Function

    Public Enum Style As Integer
        Fill = 0
        Fit = 1
        Stretch = 2
        Tile = 3
        Center = 4
    End Enum
End Class
