' Handles the menu form's links. These cover file operations in the current folder strExDir (move,
' delete, rename, new folder), print runs, helper programs, local help pages and web pages, and
' saving the user folder and colour mode under KEY_START in the current user's registry. Move and
' delete act only when SetExSel returns True, and then read the names in strExSel. The file
' operations finish by calling SearchFiles so lvData is reloaded from disk. Failures are shown
' with ShowWarning; move and delete then rethrow, while rename and folder creation carry on.
Imports System.IO
Imports Microsoft.Win32

Partial Public Class frmMenu
    Inherits System.Windows.Forms.Form

    Private Sub LinkMove_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMove.LinkClicked
        'デフォルトフォルダ選択
        If SetExSel() Then
            Const FO_MOVE = 1
            Dim DestDir As String
            Dim strFrom As String = ""
            Dim strTo As String = ""
            Dim i As Integer
            Dim shStruct As NativeMethods.SHFILEOPSTRUCT

            FolderBrowserDialog1.Description = "移動先のフォルダを指定してください"
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                DestDir = FolderBrowserDialog1.SelectedPath
                ' The chosen path and strExDir are compared as plain strings, so only an identical
                ' spelling of the current folder is refused.
                If DestDir = strExDir Then
                    ShowWarning("移動先と移動元が同じになっています")
                    lvData.SelectedItems.Clear()
                    Return
                End If
                ' Builds Chr(0)-separated lists for the shell. With names a.txt and b.txt in
                ' C:\Work and destination D:\Dest, pFrom becomes "C:\Work\a.txt" Chr(0)
                ' "C:\Work\b.txt" Chr(0), and pTo repeats "D:\Dest" Chr(0) once per source.
                For i = 0 To strExSel.Count - 1
                    strFrom = strFrom & strExDir & "\" & strExSel(i) & Chr(0)
                    strTo = strTo & DestDir + Chr(0)
                Next
                ' Only exceptions thrown by the call reach the Catch, which shows a warning and
                ' then rethrows the same exception, so the refresh below is skipped in that case.
                Try
                    shStruct.hwnd = IntPtr.Zero
                    shStruct.wFunc = FO_MOVE
                    shStruct.pFrom = strFrom
                    shStruct.pTo = strTo
                    shStruct.fFlags = &H40
                    shStruct.fAnyOperationsAborted = 0
                    shStruct.hNameMappings = IntPtr.Zero
                    NativeMethods.SHFileOperation(shStruct)
                Catch ex As Exception
                    ShowWarning("ファイルの移動に失敗しました")
                    Throw
                End Try
            End If
        End If
        ' Also reached when SetExSel returns False or the folder dialog is cancelled, so the
        ' selection is dropped and the list reloaded in those cases too.
        lvData.SelectedItems.Clear()
        SearchFiles()
    End Sub

    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete.LinkClicked
        'デフォルトフォルダ削除
        Const FO_DELETE = 3
        If SetExSel() Then
            Dim strFrom As String = ""
            Dim shStruct As NativeMethods.SHFILEOPSTRUCT
            Dim i As Integer
            ' pFrom has the same layout as in the move handler. pTo is Nothing because a delete
            ' has no destination, and the flags value matches the move.
            For i = 0 To strExSel.Count - 1
                strFrom = strFrom & strExDir & "\" & strExSel(i) & Chr(0)
            Next
            Try
                shStruct.hwnd = IntPtr.Zero
                shStruct.wFunc = FO_DELETE
                shStruct.pFrom = strFrom
                shStruct.pTo = Nothing
                shStruct.fFlags = &H40
                shStruct.fAnyOperationsAborted = 0
                shStruct.hNameMappings = IntPtr.Zero
                NativeMethods.SHFileOperation(shStruct)
            Catch ex As Exception
                ShowWarning("ファイルの削除に失敗しました")
                Throw
            End Try
        End If
        lvData.SelectedItems.Clear()
        SearchFiles()
    End Sub

    Private Sub LinkRename_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRename.LinkClicked
        'デフォルトフォルダのファイル名変更
        Dim sel_index As Integer = GetSelIndex()
        ' With no selection the handler ends at once, without clearing or refreshing the list.
        If sel_index = -1 Then Return
        If lvData.Items(sel_index).ImageIndex = FOLDER_INDEX Then
            ShowWarning("フォルダの名前を変更することはできません")
            lvData.SelectedItems.Clear()
            Return
        End If
        Dim OldPathName, NewPathName As String
        ' The list shows names without extensions, so the extension is rebuilt from the item's
        ' ImageIndex through GetExt. If GetExt returns "txt" and column 1 shows "plan", the old
        ' path is strExDir\plan.txt.
        Dim strType As String = "." + GetExt(lvData.Items(sel_index).ImageIndex)
        OldPathName = strExDir + "\" + lvData.Items(sel_index).SubItems(1).Text + strType
        Dim dlg As New InpNameDlg
        dlg.m_Info1 = "新しいファイル名を入力してください"
        dlg.m_Info2 = "注） 拡張子の入力は不要です"
        dlg.m_Name = lvData.Items(sel_index).SubItems(1).Text
        dlg.SetData()
        Dim str As String
        If dlg.ShowDialog = DialogResult.OK Then
            str = dlg.m_Name
            ' The typed name always gets the old extension. If the resulting path is unchanged, no
            ' file operation happens.
            NewPathName = strExDir + "\" + str + strType
            If NewPathName = OldPathName Then
                'ファイル名に変更なし
            Else
                Try
                    ' The row text is changed only after a successful move. SearchFiles reloads
                    ' every row in any case.
                    File.Move(OldPathName, NewPathName)
                    lvData.Items(sel_index).SubItems(1).Text = str
                Catch ex As Exception
                    ShowWarning("ファイル名の変更に失敗しました")
                End Try
            End If
        End If
        dlg.Dispose()
        lvData.SelectedItems.Clear()
        SearchFiles()
    End Sub

    Private Sub LinkMakeDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMakeDir.LinkClicked
        'フォルダ作成
        If strExDir = "" Then
            ShowWarning("現在のフォルダが指定されていません")
            Return
        End If
        Dim dlg As New InpNameDlg
        dlg.m_Info1 = "現在のフォルダ内に新しいフォルダを作成します"
        dlg.m_Info2 = "新しいフォルダ名を入力してください"
        dlg.m_Name = ""
        dlg.SetData()
        Dim path As String
        If dlg.ShowDialog = DialogResult.OK Then
            ' An empty name gives strExDir plus a trailing backslash. That path exists whenever
            ' the current folder does, so it ends in the duplicate warning rather than a create.
            path = strExDir + "\" + dlg.m_Name
            If Directory.Exists(path) Then
                ShowWarning("同名のフォルダがすでに存在します")
            Else
                Try
                    Directory.CreateDirectory(path)
                Catch ex As Exception
                    ShowWarning("フォルダの作成に失敗しました")
                End Try
            End If
        End If
        dlg.Dispose()
        SearchFiles()
    End Sub

    Private Sub LinkUpdateData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdateData.LinkClicked
        '更新
        SearchFiles()
    End Sub

    Private Sub LinkClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkClose.LinkClicked
        '閉じる
        Close()
    End Sub

    Private Sub LinkChartPrn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChartPrn.LinkClicked
        ' The four print links differ only in the first argument to RunChartPrn (-1, 1, 2 or 3),
        ' each with an empty string.
        RunChartPrn(-1, "")
    End Sub

    Private Sub LinkPrint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPrint.LinkClicked
        RunChartPrn(1, "")
    End Sub

    Private Sub LinkPreview_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPreview.LinkClicked
        RunChartPrn(2, "")
    End Sub
    Private Sub LinkTitleList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTitleList.LinkClicked
        RunChartPrn(3, "")
    End Sub

    Private Sub LinkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdate.LinkClicked
        '更新プログラム起動
        Dim strExeName As String
        ' strApp is joined without a separator, so it must already end in one. A missing file
        ' gives an error box instead of letting Process.Start fail.
        strExeName = strApp + "wiseupdt.exe"
        If Not File.Exists(strExeName) Then
            MsgBox("wiseupdt.exe が見つかりません", MsgBoxStyle.Critical, "エラー")
            Return
        End If
        Process.Start(strExeName)
    End Sub

    Private Sub LinkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHelp.LinkClicked
        'ヘルプ起動
        If strHelp <> "" Then
            Process.Start(strHelp)
        Else
            MsgBox(HELP_FILE + " が見つかりません", MsgBoxStyle.Critical, "エラー")
        End If
    End Sub

    Private Sub LinkHistory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHistory.LinkClicked
        '更新ヒストリーのhtmファイルをデフォルトのブラウザーで開く
        Dim strHtml As String
        ' Process.Start on an .htm path lets the shell open it with the default program, so only
        ' the file's existence is checked first.
        strHtml = strApp + "Info\history.htm"
        If Not File.Exists(strHtml) Then
            MsgBox("history.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Return
        End If
        Process.Start(strHtml)
    End Sub

    Private Sub LinkAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAbout.LinkClicked
        'aboutのhtmファイルをデフォルトのブラウザーで開く
        Dim strHtml As String
        strHtml = strApp + "Info\about.htm"
        If Not File.Exists(strHtml) Then
            MsgBox("about.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Return
        End If
        Process.Start(strHtml)
    End Sub

    Private Sub LinkXml_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkXml.LinkClicked

        Dim strHtml As String
        strHtml = strApp + "Info\InfoXml.htm"
        If Not File.Exists(strHtml) Then
            MsgBox("InfoXml.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Return
        End If
        Process.Start(strHtml)
    End Sub

    Private Sub LinkManual_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkManual.LinkClicked
        'マニュアルページへアクセス
        Try
            Process.Start("http://www.vendor.example/manual.html")
        Catch
        End Try
    End Sub

    Private Sub LinkUserFolder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUserFolder.LinkClicked
        'ユーザー定義ファイル格納先の設定
        FolderBrowserDialog1.Description = "ユーザー定義ファイルの格納先を選択してください"
        ' Preselects the stored folder only if it exists, so a missing folder is not offered as
        ' the start.
        If Directory.Exists(strUserPath) Then FolderBrowserDialog1.SelectedPath = strUserPath
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            strUserPath = FolderBrowserDialog1.SelectedPath
            txtUserPath.Text = strUserPath
            'レジストリ
            Dim Reg As RegistryKey
            ' OpenSubKey with True opens the key for writing but does not create it, so KEY_START
            ' must already exist. The path is saved as soon as it is chosen.
            Reg = Registry.CurrentUser.OpenSubKey(KEY_START, True)
            Reg.SetValue(VAL_USER_PATH, strUserPath)
            Reg.Close()
        End If
    End Sub

    Private Sub LinkT01_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkT01.MouseClick, LinkT02.MouseClick, LinkT03.MouseClick, LinkT04.MouseClick, LinkT05.MouseClick, LinkT06.MouseClick, LinkT07.MouseClick
        ' Seven links share this handler and are told apart only by Tag, which must hold a value
        ' convertible to Integer. It goes to RunExe as the step number, with a fixed first
        ' argument of 4.
        Dim step_no As Integer = CType(sender.Tag, Integer)
        RunExe(4, step_no, "")
    End Sub

    Private Function GetVerTimber() As String
        Dim strVersion As String = "-"
        Dim strPath As String = strApp + "Timber1.exe"

        If File.Exists(strPath) Then
            Dim VInfo As FileVersionInfo
            VInfo = FileVersionInfo.GetVersionInfo(strPath)
            strVersion = VInfo.FileMajorPart & "." & VInfo.FileMinorPart
            strVersion = strVersion & "." & VInfo.FileBuildPart
        End If
        Return strVersion
    End Function

    Private Sub LinkAboutTimber_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAboutTimber.LinkClicked
        Dim strHtml As String = "http://www.vendor.example/eztimber/guide_win.html"
        ' No Try here, so a failure to open the page propagates to the caller.
        Process.Start(strHtml)
    End Sub

    Private Function getLinkLabels(ByVal target As Control) As ArrayList
        '全てのリンクラベルを取得
        Dim list As New ArrayList
        ' Depth-first: each LinkLabel is added before those nested in its children, and containers
        ' are searched to any depth.
        For Each ctrl As Control In target.Controls
            If TypeOf ctrl Is LinkLabel Then
                list.Add(ctrl)
            End If
            If ctrl.HasChildren Then
                list.AddRange(getLinkLabels(ctrl))
            End If
        Next
        Return list
    End Function

    Private Sub RadColor0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadColor1.CheckedChanged, RadColor0.CheckedChanged
        ' While done is not positive, switching the radios neither writes the registry nor changes
        ' colours.
        If done > 0 Then
            Dim val As Integer = 0
            ' If both radios raise the event for one switch, the second call finds dark_mode
            ' already equal to val and skips SetColorMode, but it writes the registry again.
            If RadColor1.Checked Then
                val = 1
            End If
            Dim Reg As RegistryKey
            Reg = Registry.CurrentUser.OpenSubKey(KEY_START, True)
            Reg.SetValue(VAL_DARK, val)
            Reg.Close()

            If dark_mode <> val Then
                ' SetColorMode runs while dark_mode still holds the previous mode; the new value
                ' is stored only afterwards.
                SetColorMode(val)
                dark_mode = val
            End If
        End If
    End Sub

End Class
