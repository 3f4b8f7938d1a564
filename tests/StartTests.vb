''' <summary>
''' Starts the menu after storing a width of 800 and checks the title, the seven tabs, that width,
''' and that the program folder is written under RC8.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MenuStartsOnTheStartupKey()
        Dim app As String = NewApp()
        SetStartup("Width", 800)
        Dim menu As frmMenu = StartMenu()
        Try
            Assert.Equal("StructureSuite2.1", menu.Text)
            Assert.Equal(7, menu.TabControl1.TabPages.Count)
            Assert.Equal(800, menu.Width)
            Assert.Equal(app, GetStartup("RC8"))
        Finally
            menu.Close()
        End Try
    End Sub

End Class
