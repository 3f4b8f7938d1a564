Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMenu
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imgR32 As System.Windows.Forms.ImageList
    Friend WithEvents LinkR01 As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkR02 As System.Windows.Forms.LinkLabel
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
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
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
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ChkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents LinkUpdateInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkRunRecent As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lvData As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LinkNewFolder As System.Windows.Forms.LinkLabel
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
    Friend WithEvents txtUserPath As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkUserFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkXml As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtExDir As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents LinkAboutTimber As System.Windows.Forms.LinkLabel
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
    Private Const MAX_RP As Integer = 12

    ''' <summary>
    ''' 55 is 24 + 19 + 12, the sum of MAX_RC, MAX_SC and MAX_RP, and FOLDER_INDEX is the next
    ''' number, 56. Both are plain literals, so changing any count above leaves them where they are.
    ''' </summary>
    Private Const CHART_PRN_INDEX As Integer = 55
    Private Const FOLDER_INDEX As Integer = 56

    ''' <summary>
    ''' The extension is written without a leading dot.
    ''' </summary>
    Private Const CHART_PRN_EXT As String = "CPR"
    Private Const CHART_PRN_TITLE As String = "チャート・プリント"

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
    Private Const FOLDER_INFO As String = "Info\"
#End If

    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until assigned. Indexing one
    ''' earlier throws a NullReferenceException.
    ''' </summary>
    Private TITLE_JOB() As String

    Private ORDER_RC() As Integer
    Private ORDER_SC() As Integer
    Private ORDER_RP() As Integer

    Private strMyDoc As String
    Private strRCS8 As String
    Private strDefaultDir As String ' デフォルトのフォルダ
    Private strUserPath As String
    Private strHelp As String
    Private strInfo As String

    Private ProgramID() As Integer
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

    Private strExDir As String
    Private strDefaultExDir As String
    ''' <summary>
    ''' The four lists are Nothing until created with New. ArrayList stores Object, so every item
    ''' read back needs a cast to its real type.
    ''' </summary>
    Private strExIndex As ArrayList
    Private strExName As ArrayList
    Private strExTime As ArrayList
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
    Dim done As Object

End Class
