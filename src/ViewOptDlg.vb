''' <summary>
''' Lets the user choose whether a default folder is used, and which folder. The caller fills the
''' public fields, calls SetData and shows the dialog. Only an OK that passes validation writes the
''' check state and path back to m_bDefaultExDir and m_strDefaultExDir, so the caller should read
''' them only after DialogResult.OK. m_strExDir is never written here; it only supplies the path for
''' the current-folder link.
''' </summary>
Public Class ViewOptDlg

    Public m_strDefaultExDir As String
    Public m_strExDir As String
    Public m_bDefaultExDir As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must run after the fields are set and before ShowDialog. The two links are enabled only
    ''' while the checkbox is ticked, the same rule CheckedChanged keeps afterwards.
    ''' </summary>
    Public Sub SetData()
        ChkDefaultExDir.Checked = m_bDefaultExDir
        TextDefaultExDir.Text = m_strDefaultExDir
        LinkBrowseDir.Enabled = ChkDefaultExDir.Checked
        LinkCurDir.Enabled = ChkDefaultExDir.Checked
    End Sub

    Private Sub LinkCurDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCurDir.LinkClicked
        TextDefaultExDir.Text = m_strExDir
    End Sub

    Private Sub ChkDefaultExDir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDefaultExDir.CheckedChanged
        LinkBrowseDir.Enabled = ChkDefaultExDir.Checked
        LinkCurDir.Enabled = ChkDefaultExDir.Checked
    End Sub

    ''' <summary>
    ''' フォルダ指定
    ''' </summary>
    Private Sub LinkBrowseDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBrowseDir.LinkClicked
        FolderBrowserDialog1.Description = "表示するフォルダを選択してください"
        ' Browsing starts from the path first passed in, not from the text box, so a folder picked
        ' earlier in the same session is not the start.
        FolderBrowserDialog1.SelectedPath = m_strDefaultExDir
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            TextDefaultExDir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' When ticked, an empty path is rejected and the dialog stays open with the fields
        ' unchanged. When unticked, an empty path is accepted and stored.
        If ChkDefaultExDir.Checked And TextDefaultExDir.Text = "" Then
            MsgBox("既定のフォルダを選択してください", MsgBoxStyle.Exclamation, "警告")
            Return
        End If
        m_bDefaultExDir = ChkDefaultExDir.Checked
        m_strDefaultExDir = TextDefaultExDir.Text
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ViewOptDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dark_mode > 0 Then
            SetDarkMode()
        End If
    End Sub

    Private Sub SetDarkMode()
        Me.BackColor = dark_color3
        Me.ForeColor = Color.White

        LinkBrowseDir.LinkColor = dark_link_color
        LinkCurDir.LinkColor = dark_link_color

        TextDefaultExDir.BackColor = dark_color2
        TextDefaultExDir.ForeColor = Color.White

        BtnOk.FlatStyle = FlatStyle.Flat
        BtnOk.BackColor = Color.Black
        BtnOk.ForeColor = Color.White

        BtnCancel.FlatStyle = FlatStyle.Flat
        BtnCancel.BackColor = Color.Black
        BtnCancel.ForeColor = Color.White
    End Sub

End Class
