''' <summary>
''' Recent files, chart print, and the settings that hold from one start to the next:
''' news page, user folder, colour mode and size.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Writes the paths as File1, File2 and so on, in the order given, under the menu's
    ''' recent-files key of the current user.
    ''' </summary>
    Private Sub SetRecent(ParamArray files() As String)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(frmMenu.KEY_FILES)
        For i As Integer = 0 To files.Length - 1
            key.SetValue("File" & CStr(i + 1), files(i))
        Next
        key.Close()
    End Sub

    <Fact>
    Public Sub RecentFilesAreListedLastFirstAndOpened()
        Dim app As String = NewApp()
        AddStandIn(app, "Suite2Net.exe")
        Dim data As String = NewFolder()
        File.WriteAllText(data & "beam.R05", "")
        File.WriteAllText(data & "col.S03", "")
        SetRecent(data & "beam.R05", data & "gone.R01", data & "col.S03")
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage4
        Try
            ' File3 is listed first and File1 last, and gone.R01, which was never written, is left
            ' out.
            Assert.Equal({"S03|col", "R05|beam"}, Rows(menu.lvRecent))
            menu.lvRecent.Items(0).Selected = True
            Click(menu.LinkRunRecent)
            ' S03 gives -203, and the stored path follows /b unchanged.
            Assert.Matches("^Suite2Net\.exe -\d+ -203 /b" & Text.RegularExpressions.Regex.Escape(data & "col.S03") & "$", StandInLog(app, 1)(0))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RecentChartPrintAndNoSelectionAreAnswered()
        NewApp()
        Dim data As String = NewFolder()
        File.WriteAllText(data & "beam.R05", "")
        File.WriteAllText(data & "chart.CPR", "")
        SetRecent(data & "chart.CPR", data & "beam.R05")
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage4
        Try
            ' beam, stored second, comes first, and the chart-print file shows its type instead of
            ' an extension.
            Assert.Equal({"R05|beam", "チャート・プリント|chart"}, Rows(menu.lvRecent))
            ' A double-click with nothing selected only brings a message.
            Assert.Equal({"項目が選択されていません"}, Dialogs(Sub() DoubleClick(menu.lvRecent)))
            menu.lvRecent.Items(1).Selected = True
            Assert.Equal({"試用版ではこの機能は使えません"}, Dialogs(Sub() DoubleClick(menu.lvRecent)))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChartPrintIsRefusedInTheTrial()
        Dim app As String = NewApp()
        AddStandIn(app, "Suite2Net.exe")
        Dim menu As frmMenu = StartMenu()
        Try
            Assert.Equal({"試用版ではこの機能は使えません"}, Dialogs(Sub() Click(menu.LinkChartPrn)))
            Assert.Equal({"試用版ではこの機能は使えません"}, Dialogs(Sub() Click(menu.LinkPrint)))
            ' An empty log shows that neither link started Suite2Net.exe.
            Assert.Empty(StandInLog(app, 0))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsHoldAtTheNextStart()
        NewApp()
        Dim user As String = NewFolder()
        Dim menu As frmMenu = StartMenu()
        Dialogs(Sub() Click(menu.LinkUserFolder), ChooseFolder(menu, user))
        Assert.Equal(user, menu.txtUserPath.Text)
        ' Choosing dark mode recolours the tabs at once.
        menu.RadColor1.Checked = True
        Assert.Equal(dark_color, menu.TabPage1.BackColor)
        menu.ChkAutoUpdate.Checked = True
        menu.Width = 800
        ' Closing through the link disposes the form; the user folder, colour mode, update choice
        ' and width set above are read back at the next start.
        Click(menu.LinkClose)
        Assert.True(menu.IsDisposed)

        menu = StartMenu()
        Try
            Assert.Equal(user, menu.txtUserPath.Text)
            Assert.True(menu.RadColor1.Checked)
            Assert.Equal(dark_color, menu.TabPage1.BackColor)
            Assert.True(menu.ChkAutoUpdate.Checked)
            Assert.Equal(800, menu.Width)
            Dim dialogColor As Color
            Dialogs(Sub() Click(menu.LinkViewOpt), Sub(f)
                                                      dialogColor = f.BackColor
                                                      f.Close()
                                                  End Sub)
            ' The options dialog opened from a dark menu takes dark_color3 as its background.
            Assert.Equal(dark_color3, dialogColor)

            menu.RadColor0.Checked = True
            Assert.Equal(SystemColors.Control, menu.TabPage1.BackColor)
            ' Going back to light mode writes 0 under DarkMode straight away, while the menu is
            ' still open.
            Assert.Equal(0, GetStartup("DarkMode"))
        Finally
            menu.Close()
        End Try
    End Sub

End Class
