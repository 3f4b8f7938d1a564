' Drives a menu window that launches a family of programs and lists their data files. On load it
' resolves the application and user folders, picks which of three program groups (R, S, P) the
' edition enables, restores size and options from a current-user registry key, and fills two
' lists: recently used files read from the registry, and files found by scanning a chosen folder.
' A single category index ties SetDataID, GetExt, each list item's image index and TITLE_JOB
' together. Scan results travel to InitDataList through the parallel lists strExIndex, strExName
' and strExTime. Every launch goes through RunExe, and changed settings are written back on close
' or when options are confirmed.
Option Explicit On
Option Infer Off

Partial Public Class frmMenu
    Inherits Form


    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Start from the minimum size so that a missing registry value still gives a usable
        ' window; the values read below are clamped to the same minimum.
        Dim nWidth As Integer = MINI_WIDTH
        Dim nHeight As Integer = MINI_HEIGHT

        strApp = Application.ExecutablePath
        strApp = System.IO.Path.GetDirectoryName(strApp)
        ' Both folders are forced to end in a backslash because later code appends names directly,
        ' as in strApp & "Info\history.htm".
        If Strings.Right(strApp, 1) <> "\" Then
            strApp = strApp & "\"
        End If

        strMyDoc = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If Strings.Right(strMyDoc, 1) <> "\" Then
            strMyDoc = strMyDoc & "\"
        End If

        strUserPath = strMyDoc & USER_FOLDER

        bDefaultExDir = False

        ' ProgramID(1..3) flags the R, S and P groups; the same numbers are the first argument of
        ' RunExe and the id1 produced by SetDataID. A value of nProduct outside 0 to 4 leaves all
        ' three groups disabled.
        ProgramID(1) = 0
        ProgramID(2) = 0
        ProgramID(3) = 0

        Select Case nProduct
            Case 0
                ProgramID(1) = 1
                ProgramID(2) = 1
                ProgramID(3) = 1
                Me.Text = "StructureSuite2.1"
                Me.Icon = My.Resources.Menu1

                strRCS8 = "RCS8_1.exe"

            Case 1
                ProgramID(1) = 1
                ProgramID(2) = 1
                Me.Text = "RC+Sチャート8"
                Me.Icon = My.Resources.Menu2

                strRCS8 = "RCS8_2.exe"

            Case 2
                ProgramID(1) = 1
                Me.Text = "RCチャート8"
                Me.Icon = My.Resources.Menu3

                strRCS8 = "RCS8_3.exe"

            Case 3
                ProgramID(2) = 1
                Me.Text = "Sチャート8"
                Me.Icon = My.Resources.Menu4

                strRCS8 = "RCS8_4.exe"

            Case 4
                ProgramID(3) = 1
                Me.Text = "RCチャートPlus Ver.8"
                Me.Icon = My.Resources.Menu5

                strRCS8 = "RCS8_5.exe"

        End Select

        Dim sVal As String
        Dim nOpt As Integer
        Dim RegKey As Microsoft.Win32.RegistryKey

        ' get registry
        ' Opens, creates if missing, closes, then reopens writable, so the later reads and
        ' SetValue calls always get a non-Nothing writable key.
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_START, True)
        If RegKey Is Nothing Then
            RegKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_START)
        End If
        RegKey.Close()

        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_START, True)

        ' Stored values below the minimum are raised to it. For example, a saved width smaller
        ' than MINI_WIDTH opens at MINI_WIDTH.
        nWidth = RegKey.GetValue(VAL_WIDTH, nWidth)
        nHeight = RegKey.GetValue(VAL_HEIGHT, nHeight)

        If nWidth < MINI_WIDTH Then nWidth = MINI_WIDTH
        If nHeight < MINI_HEIGHT Then nHeight = MINI_HEIGHT

        strDefaultDir = RegKey.GetValue(VAL_DIR, "")

        nOpt = RegKey.GetValue(VAL_AUTO_UPDATE, 0)

        sVal = RegKey.GetValue(VAL_DEFAULT_FOLDER, "")
        dark_mode = RegKey.GetValue(VAL_DARK, 0)

        ' The default folder is used only if it still exists. When the show-at-start flag is
        ' absent it counts as on (default 1).
        If sVal <> "" And System.IO.Directory.Exists(sVal) Then
            strDefaultExDir = sVal
            bDefaultExDir = RegKey.GetValue(VAL_FOLDER, 1) > 0
        End If

        ' A non-empty "App" value replaces the executable's folder, so the help file, the version
        ' file and the launcher are all looked up there instead.
        sVal = RegKey.GetValue("App", "")
        If sVal <> "" Then
            strApp = sVal
        End If

        sVal = RegKey.GetValue(VAL_USER_PATH, "")
        If sVal <> "" And System.IO.Directory.Exists(sVal) Then
            strUserPath = sVal
        End If

        ' strApp is written back under VAL_RC and VAL_SC, and VAL_RESULT is reset to 0, on every
        ' start.
        RegKey.SetValue(VAL_RC, strApp)
        RegKey.SetValue(VAL_SC, strApp)
        RegKey.SetValue(VAL_RESULT, 0)

        RegKey.Close()

        Me.Width = nWidth
        Me.Height = nHeight

        ' When auto-update is on, the embedded browser loads the information page straight away.
        If nOpt > 0 Then
            ChkAutoUpdate.Checked = True
            UpdateBrowser()
        End If

        txtUserPath.Text = strUserPath

        Dim nRCVer, nSCVer, nRPVer As Integer
        GetVersion(nRCVer, nSCVer, nRPVer)

        ' A stored version such as 105 is shown as "8.1.5": the integer division by 100 gives the
        ' middle part and Mod 100 gives the last. A zero or missing version leaves the label
        ' unchanged.
        If ProgramID(1) > 0 And nRCVer > 0 Then LabelVer1.Text = "8." & CStr(nRCVer \ 100) & "." & CStr(nRCVer Mod 100)
        If ProgramID(2) > 0 And nSCVer > 0 Then LabelVer2.Text = "8." & CStr(nSCVer \ 100) & "." & CStr(nSCVer Mod 100)
        If ProgramID(3) > 0 And nRPVer > 0 Then LabelVer3.Text = "8." & CStr(nRPVer \ 100) & "." & CStr(nRPVer Mod 100)

        If nProduct = 0 Then LabelVer4.Text = GetVerTimber()

        strHelp = strApp & HELP_FILE

        If System.IO.File.Exists(strHelp) = False Then
            strHelp = ""
        End If

        strInfo = strApp & FOLDER_INFO

        ' The sort state is reset to its starting values. -1 means the first click on that column
        ' turns it into 0.
        SetRecentFiles()

        SortContents = 0
        SortName = -1
        SortTime = -1

        ' The list is filled at start only when the default folder is enabled and exists;
        ' otherwise it stays empty until a folder is chosen.
        If bDefaultExDir Then
            strExDir = strDefaultExDir
            SearchFiles()
        End If

        ' Tabs for groups the edition lacks are disposed, which removes them from the form.
        ' TabPage7 is kept only for nProduct 0.
        If ProgramID(1) = 0 Then TabPage1.Dispose()
        If ProgramID(2) = 0 Then TabPage2.Dispose()
        If ProgramID(3) = 0 Then TabPage3.Dispose()

        If nProduct > 0 Then TabPage7.Dispose()

        If dark_mode > 0 Then
            RadColor1.Checked = True
            SetColorMode(1)
        End If

        done = 1
    End Sub
    ''' <summary>
    ''' Mode 1 applies the dark colours; any other mode restores the system colours. Text boxes take
    ''' the back colour, and the two list views take the separate window colour color3.
    ''' </summary>
    Private Sub SetColorMode(mode As Integer)
        Dim color1 As Color = SystemColors.Control
        Dim color2 As Color = SystemColors.ControlText
        Dim color3 As Color = SystemColors.Window


        If mode = 1 Then
            color1 = dark_color
            color2 = Color.White
            color3 = dark_color2
        End If

        Me.BackColor = color1
        Me.ForeColor = color2
        TabPage1.BackColor = color1
        TabPage2.BackColor = color1
        TabPage3.BackColor = color1
        TabPage4.BackColor = color1
        TabPage5.BackColor = color1
        TabPage6.BackColor = color1
        TabPage7.BackColor = color1

        For Each ctl As Control In getLinkLabels(Me)
            ' DirectCast requires every control that getLinkLabels yields to be a LinkLabel, or an
            ' InvalidCastException is thrown.
            DirectCast(ctl, LinkLabel).LinkColor = color2
        Next


        txtExDir.BackColor = color1
        txtExDir.ForeColor = color2
        txtUserPath.BackColor = color1

        txtUserPath.ForeColor = color2


        lvRecent.BackColor = color3
        lvRecent.ForeColor = color2
        lvData.BackColor = color3
        lvData.ForeColor = color2

    End Sub

    ''' <summary>
    ''' Writes the window size and the auto-update flag back to the key that Load created.
    ''' </summary>
    Private Sub frmMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Dim val1 As Integer
        Dim RegKey As Microsoft.Win32.RegistryKey

        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_START, True)

        ' The size is saved only in the normal window state, so a maximized or minimized size is
        ' never stored. A size at or below the minimum keeps the earlier stored value.
        If Me.WindowState = FormWindowState.Normal Then
            Dim width As Integer = Me.Width
            Dim height As Integer = Me.Height

            If width > MINI_WIDTH Then RegKey.SetValue(VAL_WIDTH, width)
            If height > MINI_HEIGHT Then RegKey.SetValue(VAL_HEIGHT, height)
        End If

        val1 = 0
        If ChkAutoUpdate.Checked Then val1 = 1
        RegKey.SetValue(VAL_AUTO_UPDATE, val1)

        RegKey.Close()

    End Sub

    '----- Link Product editions

    Private Sub LinkR01_MouseClick(sender As Object, e As MouseEventArgs) Handles LinkR01.MouseClick, LinkR02.MouseClick, LinkR03.MouseClick, LinkR04.MouseClick, LinkR05.MouseClick, LinkR06.MouseClick, LinkR07.MouseClick, LinkR08.MouseClick, LinkR09.MouseClick, LinkR10.MouseClick, LinkR11.MouseClick, LinkR12.MouseClick, LinkR13.MouseClick, LinkR14.MouseClick, LinkR15.MouseClick, LinkR16.MouseClick, LinkR17.MouseClick, LinkR18.MouseClick, LinkR19.MouseClick, LinkR20.MouseClick, LinkR21.MouseClick, LinkR22.MouseClick, LinkR23.MouseClick, LinkR24.MouseClick
        ' The clicked label's Tag holds the program number within the R group; a Tag of 5 becomes
        ' the launch code 105 in RunExe.
        Dim nProgID As Integer = sender.Tag
        RunExe(1, nProgID)
    End Sub

    Private Sub LinkS01_MouseClick(sender As Object, e As MouseEventArgs) Handles LinkS01.MouseClick, LinkS02.MouseClick, LinkS03.MouseClick, LinkS04.MouseClick, LinkS05.MouseClick, LinkS06.MouseClick, LinkS07.MouseClick, LinkS08.MouseClick, LinkS09.MouseClick, LinkS10.MouseClick, LinkS11.MouseClick, LinkS12.MouseClick, LinkS13.MouseClick, LinkS14.MouseClick, LinkS15.MouseClick, LinkS16.MouseClick, LinkS17.MouseClick, LinkS18.MouseClick, LinkS19.MouseClick, LinkS00.MouseClick
        ' Same as the R handler, with group 2, so a Tag of 5 becomes 205.
        Dim nProgID As Integer = sender.Tag
        RunExe(2, nProgID)

    End Sub

    Private Sub LinkP01_MouseClick(sender As Object, e As MouseEventArgs) Handles LinkP01.MouseClick, LinkP02.MouseClick, LinkP03.MouseClick, LinkP05.MouseClick, LinkP06.MouseClick, LinkP07.MouseClick, LinkP08.MouseClick, LinkP09.MouseClick, LinkP10.MouseClick, LinkP11.MouseClick, LinkP12.MouseClick, LinkP04.MouseClick
        ' Group 3 handler; the twelve P labels share it in no particular order.
        Dim nProgID As Integer = sender.Tag
        RunExe(3, nProgID)
    End Sub

    Private Sub LinkUpdateInfo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkUpdateInfo.LinkClicked
        UpdateBrowser()

    End Sub

    '----- misc

    Private Sub GetVersion(ByRef nVer1 As Integer, ByRef nVer2 As Integer, ByRef nVer3 As Integer)

        ' Reads the second line of Info\history.htm, which is expected to hold "RC=... SC=...
        ' RP=...". For example, "RC=105 SC=203 RP=7" gives 105, 203 and 7.
        Dim strPath As String
        Dim sr As System.IO.StreamReader = Nothing
        Dim sLine, sVal As String
        Dim idx1, idx2 As Integer

        nVer1 = 0
        nVer2 = 0
        nVer3 = 0

        Try
            strPath = strApp & "Info\history.htm"
            If System.IO.File.Exists(strPath) = False Then
                Exit Sub
            End If
            sr = New System.IO.StreamReader(strPath, System.Text.Encoding.Default)

            ' The first line is skipped. If the file has fewer than two lines, sLine is Nothing
            ' and IndexOf throws, which the Catch turns into all zeros.
            sLine = sr.ReadLine()
            sLine = sr.ReadLine()
            idx1 = sLine.IndexOf("RC=")
            idx2 = sLine.IndexOf("SC=")
            ' RC is the text between "RC=" and "SC="; SC is the text between "SC=" and "RP="; RP
            ' runs to the end of the line. Each value is parsed only when its markers appear in
            ' that order.
            If idx1 > -1 And idx2 > idx1 Then
                sVal = Trim(sLine.Substring(idx1 + 3, idx2 - idx1 - 3))
                nVer1 = CInt(sVal)
            End If
            idx1 = sLine.IndexOf("RP=")
            If idx2 > -1 And idx1 > idx2 Then
                sVal = Trim(sLine.Substring(idx2 + 3, idx1 - idx2 - 3))
                nVer2 = CInt(sVal)
            End If
            If idx1 > -1 Then
                sVal = Trim(sLine.Substring(idx1 + 3, sLine.Length - idx1 - 3))
                nVer3 = CInt(sVal)
            End If

            sr.Close()

        Catch ex As Exception
            If Not sr Is Nothing Then sr.Close()
            nVer1 = 0
            nVer2 = 0
            nVer3 = 0
        End Try

    End Sub

    Private Sub RunExe(id1 As Integer, id2 As Integer, Optional aParam As String = "")

        Dim strPath As String
        ' Every program is started through this one executable in the application folder. A
        ' missing file gives an error message and nothing starts.
        strPath = strApp & "Suite2Net.exe"

        If System.IO.File.Exists(strPath) = False Then
            MsgBox("Suite2Net.exe が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Try
            Dim dtNow As DateTime = Now

            Dim dtThen As DateTime = #12/30/1899#
            ' The first argument is the number of days from the fixed base date to today,
            ' multiplied by a random factor from 1000 to 1999. For example, 45000 days times 1500
            ' gives "-67500000".
            Dim nDay As Integer = DateDiff(DateInterval.Day, dtThen, dtNow)
            Dim rnd As New System.Random()
            Dim val1 As Long = nDay * (1000 + rnd.Next(1000))

            ' The second argument packs group and program as 100*id1 + id2, so id1 = 2 and id2 = 5
            ' give "-205". Any file path follows "/b" directly, with no space or quotes.
            Dim param As String = "-" & CStr(val1) & " -" & CStr(100 * id1 + id2) & " /b" & aParam
            System.Diagnostics.Process.Start(strPath, param)

        Catch ex As Exception
            MsgBox("起動に失敗しました", MsgBoxStyle.Critical, "エラー")
        End Try

    End Sub

    ''' <summary>
    ''' Only shows a message box; neither argument is used.
    ''' </summary>
    Private Sub RunChartPrn(nJob As Integer, Optional aData As String = "")
        MsgBox("試用版ではこの機能は使えません", MsgBoxStyle.Critical, "警告")


    End Sub
    Private Sub UpdateBrowser()

        ' Points the embedded browser at a fixed information page. Any failure is ignored, so the
        ' page simply stays blank.
        Try
            Dim uri As New Uri("https://www.chartsuite.example/rcs8_info.html")
            WebBrowser1.Url = uri

        Catch ex As Exception

        End Try
    End Sub

    '----- Tabs 

    Private Sub SetRecentFiles()

        ' Reads the values File1, File2 and so on, up to MAX_RECENT, and stops at the first empty
        ' one. Files that no longer exist, or that SetDataID rejects (id3 = -1), are skipped.
        ' nRecent is only ever increased here, so this is meant to run once.
        Dim id1, id2, id3 As Integer
        Dim i As Integer
        Dim strFile As String

        Dim RegKey As Microsoft.Win32.RegistryKey = Nothing
        Try
            RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_FILES, True)

            i = 1
            Do
                ' If KEY_FILES does not exist, RegKey is Nothing, this call throws, and the Catch
                ' leaves the recent list empty.
                strFile = CStr(RegKey.GetValue("File" & CStr(i), ""))
                If strFile = "" Then Exit Do
                If System.IO.File.Exists(strFile) Then
                    SetDataID(strFile, id1, id2, id3)
                    If id3 <> -1 Then
                        nRecent += 1
                        RecentFiles(nRecent - 1) = strFile
                        DataID(nRecent - 1, 0) = id1
                        DataID(nRecent - 1, 1) = id2
                        DataID(nRecent - 1, 2) = id3
                    End If
                End If
                i += 1
            Loop Until i > MAX_RECENT

            RegKey.Close()

            ' Items are added from the last kept entry back to the first, so the list row r maps
            ' to array index nRecent - 1 - r. RunRecentFile relies on this.
            For i = nRecent - 1 To 0 Step -1

                Dim Item As ListViewItem
                ' The category index id3 selects both the title text and the icon image.
                Item = New ListViewItem(TITLE_JOB(DataID(i, 2)), DataID(i, 2))

                lvRecent.Items.Add(Item)
                Item.SubItems.Add(System.IO.Path.GetFileNameWithoutExtension(RecentFiles(i)))

                Dim strPath As String
                strPath = System.IO.Path.GetDirectoryName(RecentFiles(i))
                strPath = GetShortPath(strPath)
                Item.SubItems.Add(strPath)

            Next


        Catch ex As Exception
            If Not RegKey Is Nothing Then RegKey.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Turns a file path into a group (id1), a number within the group (id2) and an overall
    ''' category index (id3). id3 stays -1 for any file this edition cannot open. For example,
    ''' "a.S05" gives id1 = 2, id2 = 5 and id3 = MAX_RC + 4.
    ''' </summary>
    Private Sub SetDataID(strPath As String, ByRef id1 As Integer, ByRef id2 As Integer, ByRef id3 As Integer)

        Dim nIndex As Integer

        id1 = 0
        id2 = 0
        id3 = -1

        Dim strExt As String
        strExt = System.IO.Path.GetExtension(strPath)
        ' Takes the three characters after the dot, so ".R05" gives "R05". An extension shorter
        ' than three characters is not one of this edition's files.
        If strExt.Length < 4 Then Exit Sub
        strExt = strExt.Substring(1, 3)
        strExt = strExt.ToUpper()

        ' The special extension is matched before the letter test and bypasses ProgramID, giving
        ' group 4.
        If strExt = CHART_PRN_EXT Then
            id1 = 4
            id3 = CHART_PRN_INDEX
            Exit Sub
        End If

        Select Case strExt.Substring(0, 1)
            Case "R" : id1 = 1
            Case "S" : id1 = 2
            Case "P" : id1 = 3
            Case Else : Exit Sub
        End Select

        ' Files of a group that this edition does not include are rejected here.
        If ProgramID(id1) = 0 Then Exit Sub

        strExt = strExt.Substring(1, 2)
        ' A leading zero is dropped, so "05" and "5" both parse to 5. Zero and values above the
        ' group's maximum are rejected.
        If strExt.Substring(0, 1) = "0" Then
            strExt = strExt.Substring(1, 1)
        End If

        ' A non-numeric suffix such as "RXY" is not one of this edition's files either.
        If Not Integer.TryParse(strExt, nIndex) Then Exit Sub

        If nIndex <= 0 Then Exit Sub

        If id1 = 1 Then
            If nIndex > MAX_RC Then Exit Sub
            id2 = nIndex
            id3 = nIndex - 1
        ElseIf id1 = 2 Then
            If nIndex > MAX_SC Then Exit Sub
            id2 = nIndex
            id3 = MAX_RC + nIndex - 1
        Else
            If nIndex > MAX_RP Then Exit Sub
            id2 = nIndex
            ' The P range starts after the R and S ranges, at MAX_RC + MAX_SC, as in GetExt.
            id3 = MAX_RC + MAX_SC + nIndex - 1
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the three parallel lists from strExDir and then redraws lvData. If the folder has
    ''' gone, the folder text, the lists and the view are all cleared.
    ''' </summary>
    Private Sub SearchFiles()

        If System.IO.Directory.Exists(strExDir) = False Then
            strExDir = ""
            txtExDir.Text = ""

            strExIndex.Clear()
            strExName.Clear()
            strExTime.Clear()
            lvData.Items.Clear()

            Exit Sub
        End If

        txtExDir.Text = GetShortPath(strExDir)

        strExIndex.Clear()
        strExName.Clear()
        strExTime.Clear()

        Dim i, index As Integer

        ' The ORDER_* tables hold 1-based program numbers, which set the display order. Each is
        ' mapped to a category index and then to an extension through GetExt, so entries are
        ' grouped by extension in table order, followed by the special files and then the
        ' subfolders.
        If ProgramID(1) > 0 Then
            For i = 0 To MAX_RC - 1
                index = ORDER_RC(i) - 1
                SearchFile(GetExt(index), index)
            Next
        End If
        If ProgramID(2) > 0 Then
            For i = 0 To MAX_SC - 1
                index = MAX_RC + ORDER_SC(i) - 1
                SearchFile(GetExt(index), index)
            Next
        End If
        If ProgramID(3) > 0 Then
            For i = 0 To MAX_RP - 1
                index = MAX_RC + MAX_SC + ORDER_RP(i) - 1
                SearchFile(GetExt(index), index)
            Next
        End If

        SearchFile(CHART_PRN_EXT, CHART_PRN_INDEX)
        SearchFolder(FOLDER_INDEX)

        SortContents = 0

        InitDataList()

    End Sub

    ''' <summary>
    ''' The inverse of SetDataID's numbering: index 4 gives "R05", MAX_RC + 4 gives "S05", and
    ''' MAX_RC + MAX_SC gives "P01". CHART_PRN_INDEX gives the special extension, and any other
    ''' index gives "".
    ''' </summary>
    Private Function GetExt(nIndex As Integer) As String

        Dim strExt As String

        If nIndex < MAX_RC Then
            strExt = CStr(nIndex + 1)
            If strExt.Length = 1 Then strExt = "0" & strExt
            strExt = "R" & strExt
        ElseIf nIndex < MAX_RC + MAX_SC Then
            strExt = CStr(nIndex - MAX_RC + 1)
            If strExt.Length = 1 Then strExt = "0" & strExt
            strExt = "S" & strExt
        ElseIf nIndex < CHART_PRN_INDEX Then
            strExt = CStr(nIndex - MAX_RC - MAX_SC + 1)
            If strExt.Length = 1 Then strExt = "0" & strExt
            strExt = "P" & strExt
        ElseIf nIndex = CHART_PRN_INDEX Then
            strExt = CHART_PRN_EXT
        Else
            strExt = ""
        End If

        Return strExt

    End Function

    ''' <summary>
    ''' Appends one entry per matching file to all three lists together, so that position i in each
    ''' list describes the same file. The index and the time are stored as text and parsed back in
    ''' InitDataList.
    ''' </summary>
    Private Sub SearchFile(strExt As String, nIndex As Integer)

        Dim strFiles() As String = System.IO.Directory.GetFiles(strExDir, "*." & strExt)
        Dim strPath As String

        For Each strPath In strFiles

            strExIndex.Add(CStr(nIndex))
            strExName.Add(System.IO.Path.GetFileName(strPath))
            strExTime.Add(CStr(System.IO.File.GetLastWriteTime(strPath)))

        Next

    End Sub
    ''' <summary>
    ''' Subfolders are listed with FOLDER_INDEX. Their names keep any dot-suffix because GetFileName
    ''' is used.
    ''' </summary>
    Private Sub SearchFolder(nIndex As Integer)

        Dim strDirs() As String = System.IO.Directory.GetDirectories(strExDir)
        Dim strPath As String

        For Each strPath In strDirs

            strExIndex.Add(CStr(nIndex))
            strExName.Add(System.IO.Path.GetFileName(strPath))
            strExTime.Add(CStr(System.IO.File.GetLastWriteTime(strPath)))

        Next

    End Sub

    ''' <summary>
    ''' Fills lvData from the parallel lists, in scan order when SortContents is 0 and in reverse
    ''' when it is 1.
    ''' </summary>
    Private Sub InitDataList()

        Dim i, j, index As Integer
        Dim strTitle, strTime As String

        lvData.ListViewItemSorter = Nothing     'avoid exception
        lvData.Items.Clear()

        For i = 0 To strExName.Count - 1

            If SortContents = 0 Then
                index = i
            Else
                index = strExName.Count - 1 - i
            End If

            ' The category index becomes the item's image index. FileOpen and SetExSel later read
            ' it back to rebuild the extension that is hidden from the name column.
            j = CInt(strExIndex(index))
            If j = FOLDER_INDEX Then
                strTitle = ""
            ElseIf j = CHART_PRN_INDEX Then
                strTitle = CHART_PRN_TITLE
            Else
                strTitle = TITLE_JOB(j)
            End If
            ' The time goes through CStr in SearchFile and CDate here, so both conversions use the
            ' same current culture.
            strTime = Format(CDate(strExTime(index)), "yyyy/MM/dd HH:mm")

            Dim Item As ListViewItem
            Item = New ListViewItem(strTitle, j)
            lvData.Items.Add(Item)
            Item.SubItems.Add(System.IO.Path.GetFileNameWithoutExtension(strExName(index)))
            Item.SubItems.Add(strTime)

        Next

        ' Both column sort states are reset because a rebuilt list is no longer sorted by name or
        ' time.
        SortName = -1
        SortTime = -1

    End Sub

    Private Sub RunRecentFile()

        Dim id1, id2, index As Integer

        index = lvRecent.SelectedItems.Count
        If index = 0 Then
            ShowWarning("項目が選択されていません")
            Exit Sub
        End If

        ' Converts the list row back to an array index, for example nRecent = 3 and row 0 give
        ' index 2, the last entry read from the registry.
        index = lvRecent.SelectedIndices(0)
        index = nRecent - index - 1

        id1 = DataID(index, 0)
        id2 = DataID(index, 1)

        ' Groups 1 to 3 launch through RunExe with the file path; group 4 goes to RunChartPrn.
        If id1 < 4 Then
            RunExe(id1, id2, RecentFiles(index))
        Else
            RunChartPrn(0, RecentFiles(index))
        End If

    End Sub
    ''' <summary>
    ''' Shortens paths under My Documents for display. With strMyDoc = "C:\Docs\", "C:\Docs\Work"
    ''' becomes "C:\...Work". Other paths, and the folder itself, are returned unchanged.
    ''' </summary>
    Private Function GetShortPath(PathName As String) As String

        Dim strShort As String

        If PathName.StartsWith(strMyDoc) Then
            If PathName = strMyDoc Then
                strShort = PathName
            Else
                Dim strPart As String = strMyDoc.Substring(0, 3) & "..."
                strShort = PathName.Replace(strMyDoc, strPart)
            End If
        Else
            strShort = PathName
        End If

        Return strShort

    End Function

    ''' <summary>
    ''' Returns the selected row index, or -1 after a warning unless exactly one row is selected.
    ''' </summary>
    Private Function GetSelIndex() As Integer

        Dim idx As Integer
        Dim nSel As Integer

        nSel = lvData.SelectedItems.Count
        If nSel = 0 Then
            ShowWarning("項目が選択されていません")
            idx = -1
        ElseIf nSel <> 1 Then
            ShowWarning("項目を一つだけ選択してください")
            idx = -1
        Else
            idx = lvData.SelectedIndices(0)
        End If

        Return idx

    End Function

    Private Sub FileOpen()

        Dim idx As Integer
        Dim strName, strPath As String
        Dim id1, id2, id3 As Integer

        idx = GetSelIndex()
        If idx = -1 Then Exit Sub

        strName = lvData.Items(idx).SubItems(1).Text

        ' A folder opens by descending into it and rescanning the list, rather than by launching a
        ' program.
        If lvData.Items(idx).ImageIndex = FOLDER_INDEX Then
            strExDir &= "\" & strName
            SearchFiles()
            Exit Sub
        End If
        If lvData.Items(idx).ImageIndex = CHART_PRN_INDEX Then
            RunChartPrn(0)
            Exit Sub
        End If

        ' The name column has no extension, so the full path is rebuilt from the category index.
        ' SetDataID then checks it again before launch.
        strPath = strExDir & "\" & strName & "." & GetExt(lvData.Items(idx).ImageIndex)
        SetDataID(strPath, id1, id2, id3)
        If id3 <> -1 Then
            RunExe(id1, id2, strPath)
        End If

    End Sub

    ''' <summary>
    ''' Fills strExSel with the file names of the selected items whose image index is below
    ''' FOLDER_INDEX. It returns False if nothing is selected or no such item remains.
    ''' </summary>
    Private Function SetExSel() As Boolean

        Dim strPath As String
        Dim i, nSel, j, nIndex As Integer

        nSel = lvData.SelectedItems.Count
        If nSel = 0 Then
            ShowWarning("項目が選択されていません")
            Return False
        End If

        j = 0
        strExSel.Clear()
        For i = 0 To nSel - 1
            nIndex = lvData.SelectedItems(i).Index
            If lvData.Items(nIndex).ImageIndex < FOLDER_INDEX Then
                strPath = strExDir & "\" & lvData.Items(nIndex).SubItems(1).Text & "." & GetExt(lvData.Items(nIndex).ImageIndex)
                strExSel.Add(System.IO.Path.GetFileName(strPath))
                j += 1
            End If
        Next

        If j > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub ShowWarning(strMessage As String)
        MsgBox(strMessage, MsgBoxStyle.Exclamation, "警告")
    End Sub

    Private Sub LinkRunRecent_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRunRecent.LinkClicked
        RunRecentFile()
    End Sub

    Private Sub lvRecent_DoubleClick(sender As Object, e As EventArgs) Handles lvRecent.DoubleClick
        RunRecentFile()
    End Sub

    ''' <summary>
    ''' Choosing a folder only replaces the folder shown now; the saved default is set through the
    ''' view options dialog.
    ''' </summary>
    Private Sub LinkNewFolder_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkNewFolder.LinkClicked

        Dim strPath As String
        FolderBrowserDialog1.Description = "表示するフォルダを選択してください"
        FolderBrowserDialog1.SelectedPath = strExDir

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            strPath = FolderBrowserDialog1.SelectedPath
            strExDir = strPath
            SearchFiles()
        End If

    End Sub

    Private Sub LinkUpperFolder_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkUpperFolder.LinkClicked

        Dim strPath As String

        If strExDir = "" Then
            Exit Sub
        End If

        ' Going up is refused when the parent is three characters or shorter. For example,
        ' "C:\Data" would give "C:\", so the list never shows a drive root this way.
        strPath = System.IO.Path.GetDirectoryName(strExDir)
        If strPath = "" OrElse strPath.Length <= 3 Then
            ShowWarning("上位のフォルダを表示できません")
            Exit Sub
        End If

        strExDir = strPath
        SearchFiles()

    End Sub

    Private Sub lvData_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvData.ColumnClick

        Dim nCol As Integer = e.Column

        If nCol = 0 Then
            lvData.ListViewItemSorter = Nothing 'avoid exception
            ' The contents column toggles scan order and reverse order by rebuilding the list. The
            ' name and time columns instead install a comparer with the toggled 0/1 state, which
            ' sorts the existing items.
            SortContents = (SortContents + 1) Mod 2
            InitDataList()

        ElseIf nCol = 1 Then
            SortName = (SortName + 1) Mod 2
            lvData.ListViewItemSorter = New ListViewItemComparer(nCol, SortName)

        ElseIf nCol = 2 Then
            SortTime = (SortTime + 1) Mod 2
            lvData.ListViewItemSorter = New ListViewItemComparer(nCol, SortTime)

        End If

    End Sub

    Private Sub lvData_DoubleClick(sender As Object, e As EventArgs) Handles lvData.DoubleClick
        FileOpen()
    End Sub

    Private Sub LinkViewOpt_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkViewOpt.LinkClicked

        ' The dialog is seeded with the current values, and its results are kept only when it
        ' returns OK.
        Dim xDlg As New ViewOptDlg
        xDlg.m_strDefaultExDir = strDefaultExDir
        xDlg.m_strExDir = strExDir
        xDlg.m_bDefaultExDir = bDefaultExDir
        xDlg.SetData()

        If xDlg.ShowDialog() <> DialogResult.OK Then
            xDlg.Dispose()
            Exit Sub
        End If

        ' The default folder and whether it is shown at start are persisted. The folder currently
        ' shown is left as it is.
        strDefaultExDir = xDlg.m_strDefaultExDir
        bDefaultExDir = xDlg.m_bDefaultExDir
        xDlg.Dispose()

        Dim RegKey As Microsoft.Win32.RegistryKey
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_START, True)
        RegKey.SetValue(VAL_DEFAULT_FOLDER, strDefaultExDir)
        ' The flag is stored as 1 or 0, matching the "> 0" test in Load.
        RegKey.SetValue(VAL_FOLDER, If(bDefaultExDir, 1, 0))
        RegKey.Close()

    End Sub

    Private Sub LinkRun_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRun.LinkClicked
        FileOpen()
    End Sub

    Private Sub LinkCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked

        ' The selection is cleared on every exit path, whether the copy happens or not.
        If SetExSel() = False Then
            lvData.SelectedItems.Clear()
            Exit Sub
        End If

        Dim strDest As String
        Dim strSrc As String = ""
        Dim strDst As String = ""
        Dim i As Integer
        Dim sInfo As NativeMethods.SHFILEOPSTRUCT

        sInfo = New NativeMethods.SHFILEOPSTRUCT()

        FolderBrowserDialog1.Description = "コピー先のフォルダを指定してください"
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then
            lvData.SelectedItems.Clear()
            Exit Sub
        End If
        strDest = FolderBrowserDialog1.SelectedPath

        ' Copying into the folder being shown is refused, because source and destination would be
        ' the same files.
        If strDest = strExDir Then
            ShowWarning("コピー先とコピー元が同じになっています")
            lvData.SelectedItems.Clear()
            Exit Sub
        End If

        ' Each source path is followed by a null character, and the destination folder is repeated
        ' once per source. The two lists are passed to the shell file operation below.
        For i = 0 To strExSel.Count - 1
            strSrc &= strExDir & "\" & strExSel(i) & ControlChars.NullChar
            strDst &= strDest & ControlChars.NullChar
        Next

        Try
            sInfo.hwnd = IntPtr.Zero
            sInfo.wFunc = 2
            sInfo.pFrom = strSrc
            sInfo.pTo = strDst
            sInfo.fFlags = 64
            sInfo.fAnyOperationsAborted = 0
            sInfo.hNameMappings = IntPtr.Zero

            NativeMethods.SHFileOperation(sInfo)

        Catch ex As Exception
            ShowWarning("ファイルのコピーに失敗しました")
            Throw
        End Try

        lvData.SelectedItems.Clear()

    End Sub


End Class
