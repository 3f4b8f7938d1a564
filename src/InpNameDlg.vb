''' <summary>
''' Dialog that asks for a file or folder name. The caller sets the public fields, calls SetData,
''' and reads m_Name back only after OK.
''' </summary>
Public Class InpNameDlg

    Public m_Info1 As String
    Public m_Info2 As String
    Public m_Name As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetData()
        LabelInfo1.Text = m_Info1
        LabelInfo2.Text = m_Info2
        TextName.Text = m_Name
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If TextName.Text = "" Then
            MsgBox("名前を入力してください", MsgBoxStyle.Exclamation, "警告")
            Return
        End If
        m_Name = TextName.Text
        DialogResult = DialogResult.OK
    End Sub

End Class
