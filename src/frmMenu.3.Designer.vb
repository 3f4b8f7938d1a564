Partial Class frmMenu
    Inherits System.Windows.Forms.Form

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

End Class
