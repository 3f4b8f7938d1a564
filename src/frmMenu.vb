<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs InitializeComponent first so every designer control exists. Then it sizes the form's
    ''' lookup arrays and creates the folder lists. Any member that indexes these arrays depends on
    ''' New having finished.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim i As Integer

        ' ReDim takes the highest index, not a count, so ProgramID gets four elements, indexes 0
        ' through 3, each starting at 0.
        ReDim ProgramID(3)
        ' With MAX_RECENT at 20 the upper index is 19, giving exactly 20 slots, each starting as
        ' Nothing.
        ReDim RecentFiles(MAX_RECENT - 1)
        ' Both bounds are upper indexes, so DataID is 20 rows by 3 columns, rows 0 to 19 and
        ' columns 0 to 2, all 0. Its row bound uses MAX_RECENT, the same bound as RecentFiles, so
        ' the two arrays have the same number of rows as RecentFiles has slots.
        ReDim DataID(MAX_RECENT - 1, 2)

        ' Upper index 55 gives 56 slots, 0 through 55. That is one slot per numbered program (24 +
        ' 19 + 12 = 55) plus one more slot at the end.
        ReDim TITLE_JOB(CHART_PRN_INDEX)
        ' The loop stops at CHART_PRN_INDEX - 1, which is 54, so slot 55 is left free for the
        ' title written after the loop.
        For i = 0 To CHART_PRN_INDEX - 1
            ' Each slot takes whatever GetExt returns for the same index, e.g. slot 0 gets
            ' GetExt(0) and slot 54 gets GetExt(54).
            TITLE_JOB(i) = GetExt(i)
        Next
        ' Written after the loop, so slot 55 holds the chart print title rather than a GetExt
        ' result. The title is the same text shown on LinkChartPrn.
        TITLE_JOB(CHART_PRN_INDEX) = CHART_PRN_TITLE

        ' ORDER_RC gets 24 slots, 0 to 23, and the loop stores i + 1. So ORDER_RC(0) is 1 and
        ' ORDER_RC(23) is 24, a 1-based identity order using the same numbers the R links carry as
        ' Tag strings "1" to "24".
        ReDim ORDER_RC(MAX_RC - 1)
        For i = 0 To MAX_RC - 1
            ORDER_RC(i) = i + 1
        Next
        ' Same 1-based fill over 19 slots, from ORDER_SC(0) = 1 to ORDER_SC(18) = 19. LinkS00,
        ' tagged "0", has no matching entry.
        ReDim ORDER_SC(MAX_SC - 1)
        For i = 0 To MAX_SC - 1
            ORDER_SC(i) = i + 1
        Next
        ' Same fill over 12 slots, from ORDER_RP(0) = 1 to ORDER_RP(11) = 12, the numbers on the P
        ' link tags.
        ReDim ORDER_RP(MAX_RP - 1)
        For i = 0 To MAX_RP - 1
            ORDER_RP(i) = i + 1
        Next

        ' All four lists are created here and start empty. After construction, Add, Clear and
        ' Count work on them without a Nothing check.
        strExIndex = New ArrayList
        strExName = New ArrayList
        strExTime = New ArrayList
        strExSel = New ArrayList

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization. The
        ' container is disposed only in that case and only when it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, after components, so the base Form still releases its child controls
        ' and window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkR01 = New System.Windows.Forms.LinkLabel()
        Me.LinkR02 = New System.Windows.Forms.LinkLabel()
        Me.LinkR03 = New System.Windows.Forms.LinkLabel()
        Me.LinkR04 = New System.Windows.Forms.LinkLabel()
        Me.LinkR05 = New System.Windows.Forms.LinkLabel()
        Me.LinkR06 = New System.Windows.Forms.LinkLabel()
        Me.LinkR07 = New System.Windows.Forms.LinkLabel()
        Me.LinkR08 = New System.Windows.Forms.LinkLabel()
        Me.LinkR09 = New System.Windows.Forms.LinkLabel()
        Me.LinkR10 = New System.Windows.Forms.LinkLabel()
        Me.LinkR11 = New System.Windows.Forms.LinkLabel()
        Me.LinkR12 = New System.Windows.Forms.LinkLabel()
        Me.LinkR13 = New System.Windows.Forms.LinkLabel()
        Me.LinkR14 = New System.Windows.Forms.LinkLabel()
        Me.LinkR15 = New System.Windows.Forms.LinkLabel()
        Me.LinkR16 = New System.Windows.Forms.LinkLabel()
        Me.LinkR17 = New System.Windows.Forms.LinkLabel()
        Me.LinkR18 = New System.Windows.Forms.LinkLabel()
        Me.LinkR19 = New System.Windows.Forms.LinkLabel()
        Me.LinkR20 = New System.Windows.Forms.LinkLabel()
        Me.LinkR21 = New System.Windows.Forms.LinkLabel()
        Me.LinkR22 = New System.Windows.Forms.LinkLabel()
        Me.LinkR23 = New System.Windows.Forms.LinkLabel()
        Me.LinkR24 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkS00 = New System.Windows.Forms.LinkLabel()
        Me.LinkS01 = New System.Windows.Forms.LinkLabel()
        Me.LinkS02 = New System.Windows.Forms.LinkLabel()
        Me.LinkS03 = New System.Windows.Forms.LinkLabel()
        Me.LinkS04 = New System.Windows.Forms.LinkLabel()
        Me.LinkS05 = New System.Windows.Forms.LinkLabel()
        Me.LinkS06 = New System.Windows.Forms.LinkLabel()
        Me.LinkS07 = New System.Windows.Forms.LinkLabel()
        Me.LinkS08 = New System.Windows.Forms.LinkLabel()
        Me.LinkS09 = New System.Windows.Forms.LinkLabel()
        Me.LinkS10 = New System.Windows.Forms.LinkLabel()
        Me.LinkS11 = New System.Windows.Forms.LinkLabel()
        Me.LinkS12 = New System.Windows.Forms.LinkLabel()
        Me.LinkS13 = New System.Windows.Forms.LinkLabel()
        Me.LinkS14 = New System.Windows.Forms.LinkLabel()
        Me.LinkS15 = New System.Windows.Forms.LinkLabel()
        Me.LinkS16 = New System.Windows.Forms.LinkLabel()
        Me.LinkS17 = New System.Windows.Forms.LinkLabel()
        Me.LinkS18 = New System.Windows.Forms.LinkLabel()
        Me.LinkS19 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkP01 = New System.Windows.Forms.LinkLabel()
        Me.LinkP02 = New System.Windows.Forms.LinkLabel()
        Me.LinkP03 = New System.Windows.Forms.LinkLabel()
        Me.LinkP04 = New System.Windows.Forms.LinkLabel()
        Me.LinkP05 = New System.Windows.Forms.LinkLabel()
        Me.LinkP06 = New System.Windows.Forms.LinkLabel()
        Me.LinkP07 = New System.Windows.Forms.LinkLabel()
        Me.LinkP08 = New System.Windows.Forms.LinkLabel()
        Me.LinkP09 = New System.Windows.Forms.LinkLabel()
        Me.LinkP10 = New System.Windows.Forms.LinkLabel()
        Me.LinkP11 = New System.Windows.Forms.LinkLabel()
        Me.LinkP12 = New System.Windows.Forms.LinkLabel()
        Me.LinkRunRecent = New System.Windows.Forms.LinkLabel()
        Me.lvRecent = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.LinkUpdateInfo = New System.Windows.Forms.LinkLabel()
        Me.ChkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.txtExDir = New System.Windows.Forms.TextBox()
        Me.LinkNewFolder = New System.Windows.Forms.LinkLabel()
        Me.LinkUpperFolder = New System.Windows.Forms.LinkLabel()
        Me.LinkUpdateData = New System.Windows.Forms.LinkLabel()
        Me.LinkViewOpt = New System.Windows.Forms.LinkLabel()
        Me.lvData = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.LinkRun = New System.Windows.Forms.LinkLabel()
        Me.LinkCopy = New System.Windows.Forms.LinkLabel()
        Me.LinkMove = New System.Windows.Forms.LinkLabel()
        Me.LinkDelete = New System.Windows.Forms.LinkLabel()
        Me.LinkRename = New System.Windows.Forms.LinkLabel()
        Me.LinkMakeDir = New System.Windows.Forms.LinkLabel()
        Me.LabelVer1 = New System.Windows.Forms.Label()
        Me.LabelVer2 = New System.Windows.Forms.Label()
        Me.LabelVer3 = New System.Windows.Forms.Label()
        Me.LabelVer4 = New System.Windows.Forms.Label()
        Me.LinkAbout = New System.Windows.Forms.LinkLabel()
        Me.LinkHistory = New System.Windows.Forms.LinkLabel()
        Me.LinkXml = New System.Windows.Forms.LinkLabel()
        Me.LinkManual = New System.Windows.Forms.LinkLabel()
        Me.LinkChartPrn = New System.Windows.Forms.LinkLabel()
        Me.LinkPrint = New System.Windows.Forms.LinkLabel()
        Me.LinkPreview = New System.Windows.Forms.LinkLabel()
        Me.LinkTitleList = New System.Windows.Forms.LinkLabel()
        Me.LinkUserFolder = New System.Windows.Forms.LinkLabel()
        Me.txtUserPath = New System.Windows.Forms.TextBox()
        Me.RadColor0 = New System.Windows.Forms.RadioButton()
        Me.RadColor1 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkT01 = New System.Windows.Forms.LinkLabel()
        Me.LinkT02 = New System.Windows.Forms.LinkLabel()
        Me.LinkT03 = New System.Windows.Forms.LinkLabel()
        Me.LinkT04 = New System.Windows.Forms.LinkLabel()
        Me.LinkT05 = New System.Windows.Forms.LinkLabel()
        Me.LinkT06 = New System.Windows.Forms.LinkLabel()
        Me.LinkT07 = New System.Windows.Forms.LinkLabel()
        Me.LinkAboutTimber = New System.Windows.Forms.LinkLabel()
        Me.LinkHelp = New System.Windows.Forms.LinkLabel()
        Me.LinkUpdate = New System.Windows.Forms.LinkLabel()
        Me.LinkClose = New System.Windows.Forms.LinkLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(610, 568)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(602, 542)
        Me.TabPage1.Text = "RCチャート"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR01, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR02, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR03, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR04, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR05, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR06, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR07, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR08, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR09, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR10, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR11, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR12, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR13, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR14, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR15, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR16, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR17, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR18, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR19, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR20, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR21, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR22, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR23, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkR24, 3, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(570, 180)
        '
        'LinkR01
        '
        Me.LinkR01.AutoSize = True
        Me.LinkR01.Name = "LinkR01"
        Me.LinkR01.Tag = "1"
        Me.LinkR01.Text = "R01"
        '
        'LinkR02
        '
        Me.LinkR02.AutoSize = True
        Me.LinkR02.Name = "LinkR02"
        Me.LinkR02.Tag = "2"
        Me.LinkR02.Text = "R02"
        '
        'LinkR03
        '
        Me.LinkR03.AutoSize = True
        Me.LinkR03.Name = "LinkR03"
        Me.LinkR03.Tag = "3"
        Me.LinkR03.Text = "R03"
        '
        'LinkR04
        '
        Me.LinkR04.AutoSize = True
        Me.LinkR04.Name = "LinkR04"
        Me.LinkR04.Tag = "4"
        Me.LinkR04.Text = "R04"
        '
        'LinkR05
        '
        Me.LinkR05.AutoSize = True
        Me.LinkR05.Name = "LinkR05"
        Me.LinkR05.Tag = "5"
        Me.LinkR05.Text = "R05"
        '
        'LinkR06
        '
        Me.LinkR06.AutoSize = True
        Me.LinkR06.Name = "LinkR06"
        Me.LinkR06.Tag = "6"
        Me.LinkR06.Text = "R06"
        '
        'LinkR07
        '
        Me.LinkR07.AutoSize = True
        Me.LinkR07.Name = "LinkR07"
        Me.LinkR07.Tag = "7"
        Me.LinkR07.Text = "R07"
        '
        'LinkR08
        '
        Me.LinkR08.AutoSize = True
        Me.LinkR08.Name = "LinkR08"
        Me.LinkR08.Tag = "8"
        Me.LinkR08.Text = "R08"
        '
        'LinkR09
        '
        Me.LinkR09.AutoSize = True
        Me.LinkR09.Name = "LinkR09"
        Me.LinkR09.Tag = "9"
        Me.LinkR09.Text = "R09"
        '
        'LinkR10
        '
        Me.LinkR10.AutoSize = True
        Me.LinkR10.Name = "LinkR10"
        Me.LinkR10.Tag = "10"
        Me.LinkR10.Text = "R10"
        '
        'LinkR11
        '
        Me.LinkR11.AutoSize = True
        Me.LinkR11.Name = "LinkR11"
        Me.LinkR11.Tag = "11"
        Me.LinkR11.Text = "R11"
        '
        'LinkR12
        '
        Me.LinkR12.AutoSize = True
        Me.LinkR12.Name = "LinkR12"
        Me.LinkR12.Tag = "12"
        Me.LinkR12.Text = "R12"
        '
        'LinkR13
        '
        Me.LinkR13.AutoSize = True
        Me.LinkR13.Name = "LinkR13"
        Me.LinkR13.Tag = "13"
        Me.LinkR13.Text = "R13"
        '
        'LinkR14
        '
        Me.LinkR14.AutoSize = True
        Me.LinkR14.Name = "LinkR14"
        Me.LinkR14.Tag = "14"
        Me.LinkR14.Text = "R14"
        '
        'LinkR15
        '
        Me.LinkR15.AutoSize = True
        Me.LinkR15.Name = "LinkR15"
        Me.LinkR15.Tag = "15"
        Me.LinkR15.Text = "R15"
        '
        'LinkR16
        '
        Me.LinkR16.AutoSize = True
        Me.LinkR16.Name = "LinkR16"
        Me.LinkR16.Tag = "16"
        Me.LinkR16.Text = "R16"
        '
        'LinkR17
        '
        Me.LinkR17.AutoSize = True
        Me.LinkR17.Name = "LinkR17"
        Me.LinkR17.Tag = "17"
        Me.LinkR17.Text = "R17"
        '
        'LinkR18
        '
        Me.LinkR18.AutoSize = True
        Me.LinkR18.Name = "LinkR18"
        Me.LinkR18.Tag = "18"
        Me.LinkR18.Text = "R18"
        '
        'LinkR19
        '
        Me.LinkR19.AutoSize = True
        Me.LinkR19.Name = "LinkR19"
        Me.LinkR19.Tag = "19"
        Me.LinkR19.Text = "R19"
        '
        'LinkR20
        '
        Me.LinkR20.AutoSize = True
        Me.LinkR20.Name = "LinkR20"
        Me.LinkR20.Tag = "20"
        Me.LinkR20.Text = "R20"
        '
        'LinkR21
        '
        Me.LinkR21.AutoSize = True
        Me.LinkR21.Name = "LinkR21"
        Me.LinkR21.Tag = "21"
        Me.LinkR21.Text = "R21"
        '
        'LinkR22
        '
        Me.LinkR22.AutoSize = True
        Me.LinkR22.Name = "LinkR22"
        Me.LinkR22.Tag = "22"
        Me.LinkR22.Text = "R22"
        '
        'LinkR23
        '
        Me.LinkR23.AutoSize = True
        Me.LinkR23.Name = "LinkR23"
        Me.LinkR23.Tag = "23"
        Me.LinkR23.Text = "R23"
        '
        'LinkR24
        '
        Me.LinkR24.AutoSize = True
        Me.LinkR24.Name = "LinkR24"
        Me.LinkR24.Tag = "24"
        Me.LinkR24.Text = "R24"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(602, 542)
        Me.TabPage2.Text = "Sチャート"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS00, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS01, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS02, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS03, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS04, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS05, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS06, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS07, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS08, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS09, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS10, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS11, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS12, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS13, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS14, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS15, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS16, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS17, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS18, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkS19, 3, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(16, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(570, 150)
        '
        'LinkS00
        '
        Me.LinkS00.AutoSize = True
        Me.LinkS00.Name = "LinkS00"
        Me.LinkS00.Tag = "0"
        Me.LinkS00.Text = "S00"
        '
        'LinkS01
        '
        Me.LinkS01.AutoSize = True
        Me.LinkS01.Name = "LinkS01"
        Me.LinkS01.Tag = "1"
        Me.LinkS01.Text = "S01"
        '
        'LinkS02
        '
        Me.LinkS02.AutoSize = True
        Me.LinkS02.Name = "LinkS02"
        Me.LinkS02.Tag = "2"
        Me.LinkS02.Text = "S02"
        '
        'LinkS03
        '
        Me.LinkS03.AutoSize = True
        Me.LinkS03.Name = "LinkS03"
        Me.LinkS03.Tag = "3"
        Me.LinkS03.Text = "S03"
        '
        'LinkS04
        '
        Me.LinkS04.AutoSize = True
        Me.LinkS04.Name = "LinkS04"
        Me.LinkS04.Tag = "4"
        Me.LinkS04.Text = "S04"
        '
        'LinkS05
        '
        Me.LinkS05.AutoSize = True
        Me.LinkS05.Name = "LinkS05"
        Me.LinkS05.Tag = "5"
        Me.LinkS05.Text = "S05"
        '
        'LinkS06
        '
        Me.LinkS06.AutoSize = True
        Me.LinkS06.Name = "LinkS06"
        Me.LinkS06.Tag = "6"
        Me.LinkS06.Text = "S06"
        '
        'LinkS07
        '
        Me.LinkS07.AutoSize = True
        Me.LinkS07.Name = "LinkS07"
        Me.LinkS07.Tag = "7"
        Me.LinkS07.Text = "S07"
        '
        'LinkS08
        '
        Me.LinkS08.AutoSize = True
        Me.LinkS08.Name = "LinkS08"
        Me.LinkS08.Tag = "8"
        Me.LinkS08.Text = "S08"
        '
        'LinkS09
        '
        Me.LinkS09.AutoSize = True
        Me.LinkS09.Name = "LinkS09"
        Me.LinkS09.Tag = "9"
        Me.LinkS09.Text = "S09"
        '
        'LinkS10
        '
        Me.LinkS10.AutoSize = True
        Me.LinkS10.Name = "LinkS10"
        Me.LinkS10.Tag = "10"
        Me.LinkS10.Text = "S10"
        '
        'LinkS11
        '
        Me.LinkS11.AutoSize = True
        Me.LinkS11.Name = "LinkS11"
        Me.LinkS11.Tag = "11"
        Me.LinkS11.Text = "S11"
        '
        'LinkS12
        '
        Me.LinkS12.AutoSize = True
        Me.LinkS12.Name = "LinkS12"
        Me.LinkS12.Tag = "12"
        Me.LinkS12.Text = "S12"
        '
        'LinkS13
        '
        Me.LinkS13.AutoSize = True
        Me.LinkS13.Name = "LinkS13"
        Me.LinkS13.Tag = "13"
        Me.LinkS13.Text = "S13"
        '
        'LinkS14
        '
        Me.LinkS14.AutoSize = True
        Me.LinkS14.Name = "LinkS14"
        Me.LinkS14.Tag = "14"
        Me.LinkS14.Text = "S14"
        '
        'LinkS15
        '
        Me.LinkS15.AutoSize = True
        Me.LinkS15.Name = "LinkS15"
        Me.LinkS15.Tag = "15"
        Me.LinkS15.Text = "S15"
        '
        'LinkS16
        '
        Me.LinkS16.AutoSize = True
        Me.LinkS16.Name = "LinkS16"
        Me.LinkS16.Tag = "16"
        Me.LinkS16.Text = "S16"
        '
        'LinkS17
        '
        Me.LinkS17.AutoSize = True
        Me.LinkS17.Name = "LinkS17"
        Me.LinkS17.Tag = "17"
        Me.LinkS17.Text = "S17"
        '
        'LinkS18
        '
        Me.LinkS18.AutoSize = True
        Me.LinkS18.Name = "LinkS18"
        Me.LinkS18.Tag = "18"
        Me.LinkS18.Text = "S18"
        '
        'LinkS19
        '
        Me.LinkS19.AutoSize = True
        Me.LinkS19.Name = "LinkS19"
        Me.LinkS19.Tag = "19"
        Me.LinkS19.Text = "S19"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(602, 542)
        Me.TabPage3.Text = "RCチャートPlus"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP01, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP02, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP03, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP04, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP05, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP06, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP07, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP08, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP09, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP10, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP11, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.LinkP12, 3, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(16, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(570, 90)
        '
        'LinkP01
        '
        Me.LinkP01.AutoSize = True
        Me.LinkP01.Name = "LinkP01"
        Me.LinkP01.Tag = "1"
        Me.LinkP01.Text = "P01"
        '
        'LinkP02
        '
        Me.LinkP02.AutoSize = True
        Me.LinkP02.Name = "LinkP02"
        Me.LinkP02.Tag = "2"
        Me.LinkP02.Text = "P02"
        '
        'LinkP03
        '
        Me.LinkP03.AutoSize = True
        Me.LinkP03.Name = "LinkP03"
        Me.LinkP03.Tag = "3"
        Me.LinkP03.Text = "P03"
        '
        'LinkP04
        '
        Me.LinkP04.AutoSize = True
        Me.LinkP04.Name = "LinkP04"
        Me.LinkP04.Tag = "4"
        Me.LinkP04.Text = "P04"
        '
        'LinkP05
        '
        Me.LinkP05.AutoSize = True
        Me.LinkP05.Name = "LinkP05"
        Me.LinkP05.Tag = "5"
        Me.LinkP05.Text = "P05"
        '
        'LinkP06
        '
        Me.LinkP06.AutoSize = True
        Me.LinkP06.Name = "LinkP06"
        Me.LinkP06.Tag = "6"
        Me.LinkP06.Text = "P06"
        '
        'LinkP07
        '
        Me.LinkP07.AutoSize = True
        Me.LinkP07.Name = "LinkP07"
        Me.LinkP07.Tag = "7"
        Me.LinkP07.Text = "P07"
        '
        'LinkP08
        '
        Me.LinkP08.AutoSize = True
        Me.LinkP08.Name = "LinkP08"
        Me.LinkP08.Tag = "8"
        Me.LinkP08.Text = "P08"
        '
        'LinkP09
        '
        Me.LinkP09.AutoSize = True
        Me.LinkP09.Name = "LinkP09"
        Me.LinkP09.Tag = "9"
        Me.LinkP09.Text = "P09"
        '
        'LinkP10
        '
        Me.LinkP10.AutoSize = True
        Me.LinkP10.Name = "LinkP10"
        Me.LinkP10.Tag = "10"
        Me.LinkP10.Text = "P10"
        '
        'LinkP11
        '
        Me.LinkP11.AutoSize = True
        Me.LinkP11.Name = "LinkP11"
        Me.LinkP11.Tag = "11"
        Me.LinkP11.Text = "P11"
        '
        'LinkP12
        '
        Me.LinkP12.AutoSize = True
        Me.LinkP12.Name = "LinkP12"
        Me.LinkP12.Tag = "12"
        Me.LinkP12.Text = "P12"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.LinkRunRecent)
        Me.TabPage4.Controls.Add(Me.lvRecent)
        Me.TabPage4.Controls.Add(Me.LinkUpdateInfo)
        Me.TabPage4.Controls.Add(Me.ChkAutoUpdate)
        Me.TabPage4.Controls.Add(Me.WebBrowser1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(602, 542)
        Me.TabPage4.Text = "最近使ったファイル"
        '
        'LinkRunRecent
        '
        Me.LinkRunRecent.AutoSize = True
        Me.LinkRunRecent.Location = New System.Drawing.Point(16, 16)
        Me.LinkRunRecent.Name = "LinkRunRecent"
        Me.LinkRunRecent.Text = "選択したファイルを開く"
        '
        'lvRecent
        '
        Me.lvRecent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvRecent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvRecent.FullRowSelect = True
        Me.lvRecent.Location = New System.Drawing.Point(16, 40)
        Me.lvRecent.Name = "lvRecent"
        Me.lvRecent.Size = New System.Drawing.Size(570, 220)
        Me.lvRecent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "種類"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "名前"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "フォルダ"
        Me.ColumnHeader3.Width = 230
        '
        'LinkUpdateInfo
        '
        Me.LinkUpdateInfo.AutoSize = True
        Me.LinkUpdateInfo.Location = New System.Drawing.Point(16, 276)
        Me.LinkUpdateInfo.Name = "LinkUpdateInfo"
        Me.LinkUpdateInfo.Text = "最新情報を表示する"
        '
        'ChkAutoUpdate
        '
        Me.ChkAutoUpdate.AutoSize = True
        Me.ChkAutoUpdate.Location = New System.Drawing.Point(200, 274)
        Me.ChkAutoUpdate.Name = "ChkAutoUpdate"
        Me.ChkAutoUpdate.Text = "起動時に最新情報を表示する"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(16, 300)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(570, 226)
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtExDir)
        Me.TabPage5.Controls.Add(Me.LinkNewFolder)
        Me.TabPage5.Controls.Add(Me.LinkUpperFolder)
        Me.TabPage5.Controls.Add(Me.LinkUpdateData)
        Me.TabPage5.Controls.Add(Me.LinkViewOpt)
        Me.TabPage5.Controls.Add(Me.lvData)
        Me.TabPage5.Controls.Add(Me.LinkRun)
        Me.TabPage5.Controls.Add(Me.LinkCopy)
        Me.TabPage5.Controls.Add(Me.LinkMove)
        Me.TabPage5.Controls.Add(Me.LinkDelete)
        Me.TabPage5.Controls.Add(Me.LinkRename)
        Me.TabPage5.Controls.Add(Me.LinkMakeDir)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(602, 542)
        Me.TabPage5.Text = "データ"
        '
        'txtExDir
        '
        Me.txtExDir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExDir.Location = New System.Drawing.Point(16, 16)
        Me.txtExDir.Name = "txtExDir"
        Me.txtExDir.ReadOnly = True
        Me.txtExDir.Size = New System.Drawing.Size(570, 19)
        '
        'LinkNewFolder
        '
        Me.LinkNewFolder.AutoSize = True
        Me.LinkNewFolder.Location = New System.Drawing.Point(16, 44)
        Me.LinkNewFolder.Name = "LinkNewFolder"
        Me.LinkNewFolder.Text = "フォルダの選択"
        '
        'LinkUpperFolder
        '
        Me.LinkUpperFolder.AutoSize = True
        Me.LinkUpperFolder.Location = New System.Drawing.Point(146, 44)
        Me.LinkUpperFolder.Name = "LinkUpperFolder"
        Me.LinkUpperFolder.Text = "上位のフォルダ"
        '
        'LinkUpdateData
        '
        Me.LinkUpdateData.AutoSize = True
        Me.LinkUpdateData.Location = New System.Drawing.Point(276, 44)
        Me.LinkUpdateData.Name = "LinkUpdateData"
        Me.LinkUpdateData.Text = "最新の情報に更新"
        '
        'LinkViewOpt
        '
        Me.LinkViewOpt.AutoSize = True
        Me.LinkViewOpt.Location = New System.Drawing.Point(406, 44)
        Me.LinkViewOpt.Name = "LinkViewOpt"
        Me.LinkViewOpt.Text = "既定のフォルダ"
        '
        'lvData
        '
        Me.lvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvData.FullRowSelect = True
        Me.lvData.Location = New System.Drawing.Point(16, 68)
        Me.lvData.Name = "lvData"
        Me.lvData.Size = New System.Drawing.Size(570, 430)
        Me.lvData.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "種類"
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "名前"
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "更新日時"
        Me.ColumnHeader6.Width = 140
        '
        'LinkRun
        '
        Me.LinkRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkRun.AutoSize = True
        Me.LinkRun.Location = New System.Drawing.Point(16, 510)
        Me.LinkRun.Name = "LinkRun"
        Me.LinkRun.Text = "開く"
        '
        'LinkCopy
        '
        Me.LinkCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkCopy.AutoSize = True
        Me.LinkCopy.Location = New System.Drawing.Point(100, 510)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Text = "コピー"
        '
        'LinkMove
        '
        Me.LinkMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkMove.AutoSize = True
        Me.LinkMove.Location = New System.Drawing.Point(184, 510)
        Me.LinkMove.Name = "LinkMove"
        Me.LinkMove.Text = "移動"
        '
        'LinkDelete
        '
        Me.LinkDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkDelete.AutoSize = True
        Me.LinkDelete.Location = New System.Drawing.Point(268, 510)
        Me.LinkDelete.Name = "LinkDelete"
        Me.LinkDelete.Text = "削除"
        '
        'LinkRename
        '
        Me.LinkRename.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkRename.AutoSize = True
        Me.LinkRename.Location = New System.Drawing.Point(352, 510)
        Me.LinkRename.Name = "LinkRename"
        Me.LinkRename.Text = "名前の変更"
        '
        'LinkMakeDir
        '
        Me.LinkMakeDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkMakeDir.AutoSize = True
        Me.LinkMakeDir.Location = New System.Drawing.Point(436, 510)
        Me.LinkMakeDir.Name = "LinkMakeDir"
        Me.LinkMakeDir.Text = "新しいフォルダ"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.LabelVer1)
        Me.TabPage6.Controls.Add(Me.LabelVer2)
        Me.TabPage6.Controls.Add(Me.LabelVer3)
        Me.TabPage6.Controls.Add(Me.LabelVer4)
        Me.TabPage6.Controls.Add(Me.LinkAbout)
        Me.TabPage6.Controls.Add(Me.LinkHistory)
        Me.TabPage6.Controls.Add(Me.LinkXml)
        Me.TabPage6.Controls.Add(Me.LinkManual)
        Me.TabPage6.Controls.Add(Me.LinkChartPrn)
        Me.TabPage6.Controls.Add(Me.LinkPrint)
        Me.TabPage6.Controls.Add(Me.LinkPreview)
        Me.TabPage6.Controls.Add(Me.LinkTitleList)
        Me.TabPage6.Controls.Add(Me.LinkUserFolder)
        Me.TabPage6.Controls.Add(Me.txtUserPath)
        Me.TabPage6.Controls.Add(Me.RadColor0)
        Me.TabPage6.Controls.Add(Me.RadColor1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(602, 542)
        Me.TabPage6.Text = "情報"
        '
        'LabelVer1
        '
        Me.LabelVer1.AutoSize = True
        Me.LabelVer1.Location = New System.Drawing.Point(16, 16)
        Me.LabelVer1.Name = "LabelVer1"
        Me.LabelVer1.Text = "-"
        '
        'LabelVer2
        '
        Me.LabelVer2.AutoSize = True
        Me.LabelVer2.Location = New System.Drawing.Point(16, 40)
        Me.LabelVer2.Name = "LabelVer2"
        Me.LabelVer2.Text = "-"
        '
        'LabelVer3
        '
        Me.LabelVer3.AutoSize = True
        Me.LabelVer3.Location = New System.Drawing.Point(16, 64)
        Me.LabelVer3.Name = "LabelVer3"
        Me.LabelVer3.Text = "-"
        '
        'LabelVer4
        '
        Me.LabelVer4.AutoSize = True
        Me.LabelVer4.Location = New System.Drawing.Point(16, 88)
        Me.LabelVer4.Name = "LabelVer4"
        Me.LabelVer4.Text = "-"
        '
        'LinkAbout
        '
        Me.LinkAbout.AutoSize = True
        Me.LinkAbout.Location = New System.Drawing.Point(16, 120)
        Me.LinkAbout.Name = "LinkAbout"
        Me.LinkAbout.Text = "バージョン情報"
        '
        'LinkHistory
        '
        Me.LinkHistory.AutoSize = True
        Me.LinkHistory.Location = New System.Drawing.Point(16, 144)
        Me.LinkHistory.Name = "LinkHistory"
        Me.LinkHistory.Text = "更新履歴"
        '
        'LinkXml
        '
        Me.LinkXml.AutoSize = True
        Me.LinkXml.Location = New System.Drawing.Point(16, 168)
        Me.LinkXml.Name = "LinkXml"
        Me.LinkXml.Text = "XML について"
        '
        'LinkManual
        '
        Me.LinkManual.AutoSize = True
        Me.LinkManual.Location = New System.Drawing.Point(16, 192)
        Me.LinkManual.Name = "LinkManual"
        Me.LinkManual.Text = "マニュアル"
        '
        'LinkChartPrn
        '
        Me.LinkChartPrn.AutoSize = True
        Me.LinkChartPrn.Location = New System.Drawing.Point(300, 120)
        Me.LinkChartPrn.Name = "LinkChartPrn"
        Me.LinkChartPrn.Text = "チャート・プリント"
        '
        'LinkPrint
        '
        Me.LinkPrint.AutoSize = True
        Me.LinkPrint.Location = New System.Drawing.Point(300, 144)
        Me.LinkPrint.Name = "LinkPrint"
        Me.LinkPrint.Text = "印刷"
        '
        'LinkPreview
        '
        Me.LinkPreview.AutoSize = True
        Me.LinkPreview.Location = New System.Drawing.Point(300, 168)
        Me.LinkPreview.Name = "LinkPreview"
        Me.LinkPreview.Text = "印刷プレビュー"
        '
        'LinkTitleList
        '
        Me.LinkTitleList.AutoSize = True
        Me.LinkTitleList.Location = New System.Drawing.Point(300, 192)
        Me.LinkTitleList.Name = "LinkTitleList"
        Me.LinkTitleList.Text = "タイトル一覧"
        '
        'LinkUserFolder
        '
        Me.LinkUserFolder.AutoSize = True
        Me.LinkUserFolder.Location = New System.Drawing.Point(16, 240)
        Me.LinkUserFolder.Name = "LinkUserFolder"
        Me.LinkUserFolder.Text = "ユーザー定義ファイルの格納先"
        '
        'txtUserPath
        '
        Me.txtUserPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserPath.Location = New System.Drawing.Point(16, 264)
        Me.txtUserPath.Name = "txtUserPath"
        Me.txtUserPath.ReadOnly = True
        Me.txtUserPath.Size = New System.Drawing.Size(570, 19)
        '
        'RadColor0
        '
        Me.RadColor0.AutoSize = True
        Me.RadColor0.Checked = True
        Me.RadColor0.Location = New System.Drawing.Point(16, 304)
        Me.RadColor0.Name = "RadColor0"
        Me.RadColor0.Text = "ライト"
        '
        'RadColor1
        '
        Me.RadColor1.AutoSize = True
        Me.RadColor1.Location = New System.Drawing.Point(120, 304)
        Me.RadColor1.Name = "RadColor1"
        Me.RadColor1.Text = "ダーク"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage7.Controls.Add(Me.LinkAboutTimber)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(602, 542)
        Me.TabPage7.Text = "木造"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT01, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT02, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT03, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT04, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT05, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT06, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkT07, 0, 6)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(16, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 7
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(570, 210)
        '
        'LinkT01
        '
        Me.LinkT01.AutoSize = True
        Me.LinkT01.Name = "LinkT01"
        Me.LinkT01.Tag = "1"
        Me.LinkT01.Text = "T01"
        '
        'LinkT02
        '
        Me.LinkT02.AutoSize = True
        Me.LinkT02.Name = "LinkT02"
        Me.LinkT02.Tag = "2"
        Me.LinkT02.Text = "T02"
        '
        'LinkT03
        '
        Me.LinkT03.AutoSize = True
        Me.LinkT03.Name = "LinkT03"
        Me.LinkT03.Tag = "3"
        Me.LinkT03.Text = "T03"
        '
        'LinkT04
        '
        Me.LinkT04.AutoSize = True
        Me.LinkT04.Name = "LinkT04"
        Me.LinkT04.Tag = "4"
        Me.LinkT04.Text = "T04"
        '
        'LinkT05
        '
        Me.LinkT05.AutoSize = True
        Me.LinkT05.Name = "LinkT05"
        Me.LinkT05.Tag = "5"
        Me.LinkT05.Text = "T05"
        '
        'LinkT06
        '
        Me.LinkT06.AutoSize = True
        Me.LinkT06.Name = "LinkT06"
        Me.LinkT06.Tag = "6"
        Me.LinkT06.Text = "T06"
        '
        'LinkT07
        '
        Me.LinkT07.AutoSize = True
        Me.LinkT07.Name = "LinkT07"
        Me.LinkT07.Tag = "7"
        Me.LinkT07.Text = "T07"
        '
        'LinkAboutTimber
        '
        Me.LinkAboutTimber.AutoSize = True
        Me.LinkAboutTimber.Location = New System.Drawing.Point(16, 260)
        Me.LinkAboutTimber.Name = "LinkAboutTimber"
        Me.LinkAboutTimber.Text = "木造について"
        '
        'LinkHelp
        '
        Me.LinkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkHelp.AutoSize = True
        Me.LinkHelp.Location = New System.Drawing.Point(16, 588)
        Me.LinkHelp.Name = "LinkHelp"
        Me.LinkHelp.Text = "ヘルプ"
        '
        'LinkUpdate
        '
        Me.LinkUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkUpdate.AutoSize = True
        Me.LinkUpdate.Location = New System.Drawing.Point(100, 588)
        Me.LinkUpdate.Name = "LinkUpdate"
        Me.LinkUpdate.Text = "アップデート"
        '
        'LinkClose
        '
        Me.LinkClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkClose.AutoSize = True
        Me.LinkClose.Location = New System.Drawing.Point(560, 588)
        Me.LinkClose.Name = "LinkClose"
        Me.LinkClose.Text = "閉じる"
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 612)
        Me.Controls.Add(Me.LinkClose)
        Me.Controls.Add(Me.LinkUpdate)
        Me.Controls.Add(Me.LinkHelp)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmMenu"
        Me.Text = "メニュー"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    ''' <summary>
    ''' WithEvents lets these fields be named in Handles clauses. Assigning a different object to
    ''' one of these fields moves its handlers to the new object.
    ''' </summary>
    Friend WithEvents imgR32 As System.Windows.Forms.ImageList
    Friend WithEvents LinkR01 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The R links fill this panel four to a row over six rows, left to right in number order, so
    ''' LinkR05 starts the second row. Adding a seventh row of links means raising RowCount.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkR02 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Anchored on all four sides, so the seven tab pages grow with the form. The Help, Update and
    ''' Close links sit below the tab area instead.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LinkR03 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR04 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR05 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR16 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR06 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR07 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR09 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR08 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR12 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR13 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR17 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR15 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR18 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR19 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR23 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR21 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR20 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR24 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkR22 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Holds twenty S links, LinkS00 to LinkS19, four per row over five rows. LinkS00 takes the
    ''' first cell, so LinkS04 starts row two.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The twelve P links sit here as three rows of four.
    ''' </summary>
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkS01 As System.Windows.Forms.LinkLabel
    Friend WithEvents imgS32 As System.Windows.Forms.ImageList
    Friend WithEvents LinkS02 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS04 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS05 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS03 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS06 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS15 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS13 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS08 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS07 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS09 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS16 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS12 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS17 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS19 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS18 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkS00 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP01 As System.Windows.Forms.LinkLabel
    Friend WithEvents imgP32 As System.Windows.Forms.ImageList
    Friend WithEvents LinkP04 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP02 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP03 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP05 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP09 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP08 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP07 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP06 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkP12 As System.Windows.Forms.LinkLabel
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lvRecent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Anchored on all sides and placed below lvRecent. lvRecent is anchored only top, left and
    ''' right, so the browser takes all extra height when the form grows.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ChkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents LinkUpdateInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkRunRecent As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Anchored on all four sides so the list stretches. The action links below it are anchored to
    ''' the bottom edge, so they move down with it and don't overlap.
    ''' </summary>
    Friend WithEvents lvData As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LinkNewFolder As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Created in InitializeComponent but never added to Controls, because a dialog is a component
    ''' rather than a control.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LinkUpperFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkViewOpt As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkRun As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkMakeDir As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkMove As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkRename As System.Windows.Forms.LinkLabel
    Friend WithEvents imgTool As System.Windows.Forms.ImageList
    Friend WithEvents LinkUpdateData As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Anchored bottom-right, so it stays in the right corner when the form widens, while LinkHelp
    ''' and LinkUpdate stay at the bottom-left.
    ''' </summary>
    Friend WithEvents LinkClose As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkChartPrn As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkTitleList As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkPreview As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkPrint As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents LinkAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkManual As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHistory As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelVer3 As System.Windows.Forms.Label
    Friend WithEvents LabelVer2 As System.Windows.Forms.Label
    Friend WithEvents LabelVer1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' ReadOnly, so the path shown cannot be edited by typing.
    ''' </summary>
    Friend WithEvents txtUserPath As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkUserFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkXml As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Also ReadOnly. The folder path it shows changes only through code.
    ''' </summary>
    Friend WithEvents txtExDir As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents LinkAboutTimber As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A single column, so LinkT01 to LinkT07 stack one per row over seven rows.
    ''' </summary>
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkT01 As System.Windows.Forms.LinkLabel
    Friend WithEvents imgT80 As System.Windows.Forms.ImageList
    Friend WithEvents LinkT02 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkT03 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkT04 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkT05 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkT06 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelVer4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LinkT07 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' RadColor0 starts Checked, so the light option is chosen when the form is built. Both buttons
    ''' share TabPage6 as parent, which makes them one exclusive group.
    ''' </summary>
    Friend WithEvents RadColor1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadColor0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' These subkey paths are Public, so code outside this form can read the same entries. Renaming
    ''' a key or any value name below leaves settings saved under the old name unread.
    ''' </summary>
    Public Const KEY_START As String = "Software\Structure\RCS8\Startup"
    Public Const KEY_FILES As String = "Software\Structure\RCS8\RecentFiles"
    Public Const KEY_VERSION As String = "Software\Structure\RCS8\Version"
    ''' <summary>
    ''' Unlike the other three keys, KEY_INFO sits directly under Software\Structure, outside the
    ''' RCS8 subkey.
    ''' </summary>
    Public Const KEY_INFO As String = "Software\Structure\UserInfo"

    ''' <summary>
    ''' Value names looked up inside the keys above. Each name must stay unique within the key it is
    ''' stored under, or two settings would overwrite each other.
    ''' </summary>
    Private Const VAL_WIDTH As String = "Width"
    Private Const VAL_HEIGHT As String = "Height"
    Private Const VAL_AUTO_UPDATE As String = "Auto"
    Private Const VAL_FOLDER As String = "ShowFolder"
    Private Const VAL_DEFAULT_FOLDER As String = "DefFolder"
    Private Const VAL_USER_PATH As String = "UserFile"
    Private Const VAL_DIR As String = "Dir"
    Private Const VAL_RC As String = "RC8"
    Private Const VAL_SC As String = "S8"
    Private Const VAL_PRODUCT1 As String = "Product1"
    Private Const VAL_PRODUCT2 As String = "Product2"
    Private Const VAL_PRODUCT3 As String = "Product3"
    Private Const VAL_RESULT As String = "Result1"
    Private Const VAL_DARK As String = "DarkMode"
    ' 最小のフォームサイズ
    Private Const MINI_WIDTH As Integer = 642
    ''' <summary>
    ''' A size stored under VAL_WIDTH or VAL_HEIGHT can be held against these lower bounds of 642 by
    ''' 658.
    ''' </summary>
    Private Const MINI_HEIGHT As Integer = 658
    ''' <summary>
    ''' Upper bound for the recent file list. nRecent counts the entries actually held and starts at
    ''' 0.
    ''' </summary>
    Private Const MAX_RECENT As Integer = 20

    ' ProgramID > メインメニュー画面での処理番号
    Private Const MAX_RC As Integer = 24
    ''' <summary>
    ''' The three counts match the numbered program links: LinkR01 to LinkR24, LinkS01 to LinkS19,
    ''' and LinkP01 to LinkP12. LinkS00 falls outside the S count. Adding or removing a program link
    ''' means changing the matching count.
    ''' </summary>
    Private Const MAX_SC As Integer = 19
    ''' <summary>
    ''' Each count also sizes its ORDER array in New; for example, MAX_SC of 19 gives ORDER_SC
    ''' indexes 0 to 18.
    ''' </summary>
    Private Const MAX_RP As Integer = 12

    ''' <summary>
    ''' 55 is 24 + 19 + 12, the sum of MAX_RC, MAX_SC and MAX_RP, and FOLDER_INDEX is the next
    ''' number, 56. Both are plain literals, so changing any count above leaves them where they are.
    ''' </summary>
    Private Const CHART_PRN_INDEX As Integer = 55
    ''' <summary>
    ''' TITLE_JOB ends at index 55, so FOLDER_INDEX is one past its last slot and cannot index that
    ''' array.
    ''' </summary>
    Private Const FOLDER_INDEX As Integer = 56

    ''' <summary>
    ''' The extension is written without a leading dot.
    ''' </summary>
    Private Const CHART_PRN_EXT As String = "CPR"
    ''' <summary>
    ''' New stores this text in TITLE_JOB(CHART_PRN_INDEX), the one slot the GetExt loop leaves out.
    ''' </summary>
    Private Const CHART_PRN_TITLE As String = "チャート・プリント"

    ''' <summary>
    ''' A bare folder name with no separator, so it needs a backslash when joined to a parent path.
    ''' </summary>
    Private Const USER_FOLDER As String = "RC-S-Chart"

#If DEBUG Then
    ''' <summary>
    ''' The debug and release paths differ only in letter case. On a default Windows file system,
    ''' which ignores case, both open the same file.
    ''' </summary>
    Private Const HELP_FILE As String = "help\menu.html"
    ''' <summary>
    ''' The trailing backslash lets a file name be appended directly to this path. Both paths are
    ''' relative, so they resolve against whatever base they are joined to.
    ''' </summary>
    Private Const FOLDER_INFO As String = "Info\"
#Else
    Private Const HELP_FILE As String = "Help\menu.html"
    ''' <summary>
    ''' The same value appears in both branches, so only HELP_FILE depends on the DEBUG symbol.
    ''' </summary>
    Private Const FOLDER_INFO As String = "Info\"
#End If

    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until assigned. Indexing one
    ''' earlier throws a NullReferenceException.
    ''' </summary>
    Private TITLE_JOB() As String

    ''' <summary>
    ''' New fills these in ascending order with 1 to MAX_RC, 1 to MAX_SC and 1 to MAX_RP.
    ''' </summary>
    Private ORDER_RC() As Integer
    Private ORDER_SC() As Integer
    Private ORDER_RP() As Integer

    ''' <summary>
    ''' String fields start as Nothing until assigned.
    ''' </summary>
    Private strMyDoc As String
    Private strRCS8 As String
    Private strDefaultDir As String ' デフォルトのフォルダ
    Private strUserPath As String
    Private strHelp As String
    Private strInfo As String

    ''' <summary>
    ''' New sizes this to four elements, indexes 0 to 3.
    ''' </summary>
    Private ProgramID() As Integer
    ''' <summary>
    ''' New sizes this to MAX_RECENT slots, indexes 0 to 19.
    ''' </summary>
    Private RecentFiles() As String
    ''' <summary>
    ''' Two dimensional array that, like the arrays above, is Nothing until it is sized.
    ''' </summary>
    Private DataID(,) As Integer
    ''' <summary>
    ''' Defaults to 0, which means an empty recent list. It is kept apart from the length of
    ''' RecentFiles, so the two can differ.
    ''' </summary>
    Private nRecent As Integer

    ''' <summary>
    ''' Current folder; every path is built as strExDir + "\" + name.
    ''' </summary>
    Private strExDir As String
    Private strDefaultExDir As String
    ''' <summary>
    ''' The four lists are Nothing until created with New. ArrayList stores Object, so every item
    ''' read back needs a cast to its real type.
    ''' </summary>
    Private strExIndex As ArrayList
    Private strExName As ArrayList
    Private strExTime As ArrayList
    ''' <summary>
    ''' Names of the selected items, read only after SetExSel returns True.
    ''' </summary>
    Private strExSel As ArrayList

    ''' <summary>
    ''' These Integer fields start at 0 until they are assigned.
    ''' </summary>
    Private ColumnSort As Integer
    Private SortContents As Integer
    Private SortName As Integer
    Private SortTime As Integer

    ''' <summary>
    ''' At class level, Dim declares a Private field. This flag starts False.
    ''' </summary>
    Dim bDefaultExDir As Boolean
    ''' <summary>
    ''' Untyped; while it is Nothing or 0 the colour radio handler does nothing.
    ''' </summary>
    Dim done As Object

End Class
