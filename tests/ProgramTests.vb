Imports System.Text.RegularExpressions

''' <summary>
''' The suite's programs, the updater, the version labels and the documents,
''' each started from the menu.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub ProgramLinksStartSuite2NetWithTheirNumbers()
        Dim app As String = NewApp()
        AddStandIn(app, "Suite2Net.exe")
        AddStandIn(app, "wiseupdt.exe")
        Dim menu As frmMenu = StartMenu()
        Try
            ' The links are clicked in this order, and after each click the log must hold exactly
            ' one more line, so each link starts one program.
            Dim links() As LinkLabel = {menu.LinkR05, menu.LinkS00, menu.LinkP12, menu.LinkT03, menu.LinkUpdate}
            For i As Integer = 0 To links.Length - 1
                Click(links(i))
                Assert.Equal(i + 1, StandInLog(app, i + 1).Length)
            Next
            Dim lines() As String = StandInLog(app, 5)
            ' The type letter gives the first digit and the number the rest: R05 gives -105, S00
            ' -200, P12 -312 and T03 -403.
            Assert.Matches("^Suite2Net\.exe -\d+ -105 /b$", lines(0))
            Assert.Matches("^Suite2Net\.exe -\d+ -200 /b$", lines(1))
            Assert.Matches("^Suite2Net\.exe -\d+ -312 /b$", lines(2))
            Assert.Matches("^Suite2Net\.exe -\d+ -403 /b$", lines(3))
            ' The updater gets no arguments, so its line is the file name and a trailing space.
            Assert.Equal("wiseupdt.exe ", lines(4))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MissingProgramsAndDocumentsAreReported()
        Dim app As String = NewApp()
        Dim menu As frmMenu = StartMenu()
        Try
            ' With none of the programs or documents in place, each link names the file it could
            ' not find.
            Assert.Equal({"Suite2Net.exe が見つかりません"}, Dialogs(Sub() Click(menu.LinkR01)))
            Assert.Equal({"wiseupdt.exe が見つかりません"}, Dialogs(Sub() Click(menu.LinkUpdate)))
            Assert.Equal({"history.htm が見つかりません"}, Dialogs(Sub() Click(menu.LinkHistory)))
            Assert.Equal({"Help\menu.html が見つかりません"}, Dialogs(Sub() Click(menu.LinkHelp)))
            ' No log file means none of the clicks started anything.
            Assert.False(File.Exists(app & "stubs.log"))
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VersionLabelsComeFromHistoryAndTimber()
        Dim app As String = NewApp()
        Directory.CreateDirectory(app & "Info")
        File.WriteAllLines(app & "Info/history.htm", {"<html>", "RC=812 SC=805 RP=301"})
        AddStandIn(app, "Timber1.exe")
        Dim menu As frmMenu = StartMenu()
        ' Each history number becomes 8, its first digit and the rest as a number: 812 gives
        ' 8.8.12 and 805 gives 8.8.5.
        Assert.Equal({"8.8.12", "8.8.5", "8.3.1", "1.0.0"}, {menu.LabelVer1.Text, menu.LabelVer2.Text, menu.LabelVer3.Text, menu.LabelVer4.Text})
        menu.Close()

        File.WriteAllLines(app & "Info/history.htm", {"<html>", "RC=812 SC=8x5 RP=301"})
        File.Delete(app & "Timber1.exe")
        menu = StartMenu()
        ' With SC unreadable all three history labels fall back to a dash, and Timber1.exe is
        ' missing for the fourth.
        Assert.Equal({"-", "-", "-", "-"}, {menu.LabelVer1.Text, menu.LabelVer2.Text, menu.LabelVer3.Text, menu.LabelVer4.Text})
        menu.Close()
    End Sub

End Class
