''' <summary>
''' The data folder tab: the list, the file operations and the default folder.
''' </summary>
Public Class DataFolderTests

    ''' <summary>
    ''' A folder with a file of each kind that the list shows, one that it leaves out and a
    ''' sub-folder holding one file.
    ''' </summary>
    Private Function NewDataFolder() As String
        ' NewFolder's path ends in a separator, as this concatenation shows, and each file holds
        ' its own name so the copy checks can tell files apart; note.txt is the kind the list
        ' leaves out.
        Dim data As String = NewFolder() & "data"
        Directory.CreateDirectory(data & "/sub")
        For Each name As String In {"beam.R05", "col.S03", "slab.P12", "chart.CPR", "note.txt", "sub/inner.R01"}
            File.WriteAllText(data & "/" & name, name)
        Next
        Return data
    End Function

    ''' <summary>
    ''' Reads column 1, the file name without its extension, since column 0 holds the type that Rows
    ''' puts first.
    ''' </summary>
    Private Function Names(menu As frmMenu) As List(Of String)
        Dim result As New List(Of String)
        For Each item As ListViewItem In menu.lvData.Items
            result.Add(item.SubItems(1).Text)
        Next
        Return result
    End Function

    Private Sub SelectNames(menu As frmMenu, ParamArray selected() As String)
        For Each item As ListViewItem In menu.lvData.Items
            ' Every item is set, so a selection left from an earlier step is cleared rather than
            ' added to.
            item.Selected = Array.IndexOf(selected, item.SubItems(1).Text) >= 0
        Next
    End Sub

    <Fact>
    Public Sub ChosenFolderIsListedSortedAndOpened()
        Dim app As String = NewApp()
        AddStandIn(app, "Suite2Net.exe")
        Dim data As String = NewDataFolder()
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage5
        Try
            Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, data))
            ' note.txt is left out, the chart-print file shows チャート・プリント as its type instead of an
            ' extension, and the sub-folder has an empty type.
            Assert.Equal({"R05|beam", "S03|col", "P12|slab", "チャート・プリント|chart", "|sub"}, Rows(menu.lvData))

            ' The first click on the name column sorts ascending and a second click on the same
            ' column reverses it.
            ClickColumn(menu.lvData, 1)
            Assert.Equal({"beam", "chart", "col", "slab", "sub"}, Names(menu))
            ClickColumn(menu.lvData, 1)
            Assert.Equal({"sub", "slab", "col", "chart", "beam"}, Names(menu))

            SelectNames(menu, "beam")
            ' Runs the one selected file: the R05 extension becomes -105, and the file's full path
            ' follows /b.
            Click(menu.LinkRun)
            ' Mono splits the arguments as a shell does, so the "\" that joins folder and file is lost on the way.
            Assert.Matches("^Suite2Net\.exe -\d+ -105 /b" & Text.RegularExpressions.Regex.Escape(data) & "\\?beam\.R05$", StandInLog(app, 1)(0))

            SelectNames(menu, "sub")
            ' Double-clicking a selected folder opens it, so only inner.R01 is listed; the
            ' upper-folder link then returns to the five rows of data.
            DoubleClick(menu.lvData)
            Assert.Equal({"R01|inner"}, Rows(menu.lvData))
            Click(menu.LinkUpperFolder)
            Assert.Equal(5, menu.lvData.Items.Count)
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ListRefusesWhatItCannotDo()
        NewApp()
        Dim data As String = NewDataFolder()
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage5
        Try
            Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, data))
            ClickColumn(menu.lvData, 0)
            Assert.Equal({"sub", "chart", "slab", "col", "beam"}, Names(menu))

            ' Running needs exactly one selected item: none and two each bring a single message,
            ' and a chart-print file is refused on double-click in the trial.
            Assert.Equal({"項目が選択されていません"}, Dialogs(Sub() Click(menu.LinkRun)))
            SelectNames(menu, "beam", "col")
            Assert.Equal({"項目を一つだけ選択してください"}, Dialogs(Sub() Click(menu.LinkRun)))
            SelectNames(menu, "chart")
            Assert.Equal({"試用版ではこの機能は使えません"}, Dialogs(Sub() DoubleClick(menu.lvData)))

            ' From /tmp the upper-folder link is refused with a message instead of listing a
            ' parent.
            Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, "/tmp"))
            Assert.Equal({"上位のフォルダを表示できません"}, Dialogs(Sub() Click(menu.LinkUpperFolder)))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectedFilesAreCopiedMovedAndDeleted()
        NewApp()
        Dim data As String = NewDataFolder()
        Dim target As String = NewFolder()
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage5
        Try
            Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, data))
            SelectNames(menu, "beam", "col")
            ' The second dialog text, after the folder chooser, reports that target and source are
            ' the same.
            Assert.Equal("コピー先とコピー元が同じになっています", Dialogs(Sub() Click(menu.LinkCopy), ChooseFolder(menu, data))(1))
            SelectNames(menu, "beam", "col")
            Dialogs(Sub() Click(menu.LinkCopy), ChooseFolder(menu, target))
            ' target already ends in a separator, so the name is appended directly; the content
            ' shows the right file was copied.
            Assert.Equal("beam.R05", File.ReadAllText(target & "beam.R05"))
            Assert.Equal("col.S03", File.ReadAllText(target & "col.S03"))

            SelectNames(menu, "slab", "chart")
            Dialogs(Sub() Click(menu.LinkMove), ChooseFolder(menu, target))
            ' Moved files reach target and leave the list, while the unmoved files and the folder
            ' stay.
            Assert.True(File.Exists(target & "slab.P12") AndAlso File.Exists(target & "chart.CPR"))
            Assert.Equal({"R05|beam", "S03|col", "|sub"}, Rows(menu.lvData))

            SelectNames(menu, "beam", "col")
            Click(menu.LinkDelete)
            Assert.Equal({"|sub"}, Rows(menu.lvData))
            Assert.False(File.Exists(data & "/beam.R05") OrElse File.Exists(data & "/col.S03"))
        Finally
            menu.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The answer that types name into InpNameDlg and presses OK.
    ''' </summary>
    Private Function TypeName(name As String) As Action(Of Form)
        ' Fills the name box and presses OK on the InpNameDlg the click opens; the cast throws if
        ' another form appears.
        Return Sub(f)
                   CType(f, InpNameDlg).TextName.Text = name
                   CType(f, InpNameDlg).BtnOk.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub FilesAreRenamedAndFoldersMade()
        NewApp()
        Dim data As String = NewDataFolder()
        ' post.R05 exists so that renaming girder to post collides with it and the rename fails.
        File.WriteAllText(data & "/post.R05", "")
        Dim menu As frmMenu = StartMenu()
        menu.TabControl1.SelectedTab = menu.TabPage5
        Try
            ' Before any folder is chosen, making a folder is refused.
            Assert.Equal({"現在のフォルダが指定されていません"}, Dialogs(Sub() Click(menu.LinkMakeDir)))
            Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, data))

            SelectNames(menu, "beam")
            Dialogs(Sub() Click(menu.LinkRename), TypeName("girder"))
            Assert.True(File.Exists(data & "/girder.R05"))
            Assert.Contains("R05|girder", Rows(menu.lvData))
            SelectNames(menu, "girder")
            ' The name dialog's title comes first, then the failure message; the extension is
            ' kept, as girder became girder.R05, so post would be post.R05.
            Assert.Equal({"名前の入力", "ファイル名の変更に失敗しました"}, Dialogs(Sub() Click(menu.LinkRename), TypeName("post")))
            SelectNames(menu, "sub")
            ' A folder cannot be renamed, and no name dialog opens for it.
            Assert.Equal({"フォルダの名前を変更することはできません"}, Dialogs(Sub() Click(menu.LinkRename)))

            Dialogs(Sub() Click(menu.LinkMakeDir), TypeName("new"))
            Assert.True(Directory.Exists(data & "/new"))
            Assert.Contains("|new", Rows(menu.lvData))
            ' Making a folder with the name of an existing one, sub, is refused after the name
            ' dialog.
            Assert.Equal({"名前の入力", "同名のフォルダがすでに存在します"}, Dialogs(Sub() Click(menu.LinkMakeDir), TypeName("sub")))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DefaultFolderChoiceHoldsAtTheNextStart()
        NewApp()
        Dim data As String = NewDataFolder()
        Dim menu As frmMenu = StartMenu()
        Dialogs(Sub() Click(menu.LinkNewFolder), ChooseFolder(menu, data))
        Dim keep As Action(Of Form) = Sub(f)
                                          Dim dlg As ViewOptDlg = CType(f, ViewOptDlg)
                                          ' Ticking the default option and taking the current
                                          ' folder, then closing the menu, makes the next start
                                          ' list data's five rows.
                                          dlg.ChkDefaultExDir.Checked = True
                                          Click(dlg.LinkCurDir)
                                          dlg.BtnOk.PerformClick()
                                      End Sub
        Dialogs(Sub() Click(menu.LinkViewOpt), keep)
        menu.Close()

        menu = StartMenu()
        Assert.Equal(5, menu.lvData.Items.Count)
        Dim drop As Action(Of Form) = Sub(f)
                                          ' Unticking the option makes the following start open
                                          ' with an empty list.
                                          CType(f, ViewOptDlg).ChkDefaultExDir.Checked = False
                                          CType(f, ViewOptDlg).BtnOk.PerformClick()
                                      End Sub
        Dialogs(Sub() Click(menu.LinkViewOpt), drop)
        menu.Close()

        menu = StartMenu()
        Assert.Equal(0, menu.lvData.Items.Count)
        menu.Close()
    End Sub

End Class
