Imports System.Reflection

''' <summary>
''' Starts frmMenu the way Sub Main does, on settings that a test writes, clicks its controls the
''' way a mouse does and answers the modal dialogs that they open.
''' </summary>
Module TestHelper

    ''' <summary>
    ''' Removes every saved setting and gives the program a new empty folder of its own (strApp),
    ''' named by the "App" value of the Startup key. Returns that folder.
    ''' </summary>
    Public Function NewApp() As String
        Registry.CurrentUser.DeleteSubKeyTree("Software\Structure", False)
        Dim app As String = NewFolder()
        Registry.CurrentUser.CreateSubKey(frmMenu.KEY_START).SetValue("App", app)
        Return app
    End Function

    Public Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "Suite2Try.Tests", Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir & Path.DirectorySeparatorChar
    End Function

    Public Sub SetStartup(name As String, value As Object)
        Registry.CurrentUser.CreateSubKey(frmMenu.KEY_START).SetValue(name, value)
    End Sub

    Public Function GetStartup(name As String) As Object
        Return Registry.CurrentUser.OpenSubKey(frmMenu.KEY_START).GetValue(name)
    End Function

    ''' <summary>
    ''' Copies the stand-in for Suite2Net.exe (built beside the tests) into the program's folder
    ''' under the given name.
    ''' </summary>
    Public Sub AddStandIn(app As String, name As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Suite2Net.exe"), app & name)
    End Sub

    ''' <summary>
    ''' The lines that the stand-ins started from the program's folder wrote, waiting up to 20 s
    ''' for the count expected.
    ''' </summary>
    Public Function StandInLog(app As String, expected As Integer) As String()
        Dim lines() As String = {}
        For i As Integer = 1 To 200
            If File.Exists(app & "stubs.log") Then lines = File.ReadAllLines(app & "stubs.log")
            If lines.Length >= expected Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function

    Public Function StartMenu() As frmMenu
        Dim menu As New frmMenu
        menu.Show()
        Application.DoEvents()
        Return menu
    End Function

    Private Sub Raise(ctl As Control, method As String, e As EventArgs)
        Dim m As MethodInfo = ctl.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic)
        m.Invoke(ctl, New Object() {e})
    End Sub

    ''' <summary>
    ''' A click with the left button raises MouseClick, and LinkClicked on a link.
    ''' </summary>
    Public Sub Click(ctl As Control)
        Raise(ctl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        If TypeOf ctl Is LinkLabel Then
            Raise(ctl, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(CType(ctl, LinkLabel).Links(0)))
        End If
    End Sub

    ''' <summary>
    ''' The answer that picks folder in the menu's FolderBrowserDialog1 and presses OK.
    ''' </summary>
    Public Function ChooseFolder(menu As frmMenu, folder As String) As Action(Of Form)
        Return Sub(f)
                   menu.FolderBrowserDialog1.SelectedPath = folder
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>
    ''' Each row of a list as its type and name, joined by "|".
    ''' </summary>
    Public Function Rows(list As ListView) As List(Of String)
        Dim result As New List(Of String)
        For Each item As ListViewItem In list.Items
            result.Add(item.Text & "|" & item.SubItems(1).Text)
        Next
        Return result
    End Function

    Public Sub DoubleClick(ctl As Control)
        Raise(ctl, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Public Sub ClickColumn(list As ListView, column As Integer)
        Raise(list, "OnColumnClick", New ColumnClickEventArgs(column))
    End Sub

    ''' <summary>
    ''' Runs action while a timer watches for the modal dialogs that it opens. The first dialog
    ''' gets the first answer, and so on; a dialog without an answer is closed. Returns the text
    ''' that each dialog showed: the message of a message box, else the title.
    ''' </summary>
    Public Function Dialogs(action As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Modal AndAlso Not handled.Contains(f) Then
                        handled.Add(f)
                        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                        seen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                        If seen.Count <= answers.Length Then answers(seen.Count - 1)(f) Else f.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

End Module
