''' <summary>
''' Values shared by the main form and the data class: where the data file is kept, and the pair
''' last shown.
''' </summary>
Public Module mMainFormLoad
    ' The program's own folder; the data file is kept under it, in Fu\.
    Public strRoot As String = My.Application.Info.DirectoryPath & "\"
    Public myFileName As String = "Fu\Fu.dat"
    Public wTATE As String
    Public wHONE As String
    ' The row of the pair shown, which さくじょ deletes.
    Public fCNT As Integer
End Module
