''' <summary>
''' Values shared by frmMenu and ViewOptDlg, and the start of the program.
''' </summary>
Module modMain

    ' プログラムのフォルダ (末尾は "\")
    Public strApp As String
    ' 製品の種類 (0: StructureSuite2.1 試用版)
    Public nProduct As Integer = 0

    ' 表示モード (0: ライト, 1: ダーク)
    Public dark_mode As Integer
    Public dark_color As Color = Color.FromArgb(45, 45, 48)
    Public dark_color2 As Color = Color.FromArgb(30, 30, 30)
    Public dark_color3 As Color = Color.FromArgb(62, 62, 66)
    Public dark_link_color As Color = Color.LightSkyBlue

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmMenu)
    End Sub

End Module
