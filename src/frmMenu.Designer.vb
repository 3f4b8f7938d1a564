Partial Class frmMenu
    Inherits System.Windows.Forms.Form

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

End Class
