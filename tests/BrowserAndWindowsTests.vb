''' <summary>
''' Drives the main window and editor through their menus, buttons and picture boxes, and reads the
''' browser control's Text as its current address. Dialog handlers are set up with WhenOpen before
''' the click that opens them, because a modal dialog keeps that click from returning until the
''' dialog closes.
''' </summary>
Public Class BrowserAndWindowsTests

    Private Const UpdatePage As String = "http://updates.example/status/update.htm"

    <Fact>
    Public Sub BackWithNoHistoryReloadsAndBackForwardMoveBetweenAddresses()
        Using main As New Form1()
            main.Show()
            ' Back with no history is expected to leave the address empty rather than fail.
            ClickOn(main.PictureBox1)
            Assert.Equal("", main.AxWebBrowser2.Text)

            main.MenuItem8.PerformClick()
            main.TextBox1.Text = "cats"
            main.Button4.PerformClick()
            Dim searched As String = main.AxWebBrowser2.Text
            Assert.NotEqual(UpdatePage, searched)

            ClickOn(main.PictureBox1)
            Assert.Equal(UpdatePage, main.AxWebBrowser2.Text)
            ' Forward is clicked twice: the second click goes past the newest page and must keep
            ' the address.
            ClickOn(main.PictureBox2)
            Assert.Equal(searched, main.AxWebBrowser2.Text)
            ClickOn(main.PictureBox2)
            Assert.Equal(searched, main.AxWebBrowser2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateShowsTheUpdatePage()
        Using main As New Form1()
            main.Show()
            main.MenuItem8.PerformClick()
            Assert.Equal(UpdatePage, main.AxWebBrowser2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAsADialog()
        Using main As New Form1()
            main.Show()
            Dim seen As String = Nothing
            WhenOpen(Of Form3)(Sub(about)
                                   seen = about.Text
                                   about.Button1.PerformClick()
                               End Sub)
            main.MenuItem3.PerformClick()
            Assert.Equal("About", seen)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        ' There is no Using here, since Exit itself must dispose the form.
        Dim main As New Form1()
        main.Show()
        main.MenuItem2.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpWindow()
        Using editor As New FEmp()
            editor.Show()
            editor.Button7.PerformClick()
            ' Single fails if any other help window is still open, which is why this one is closed
            ' below.
            Dim help As Form4 = Application.OpenForms.OfType(Of Form4)().Single()
            Assert.Contains("""here""", help.TextBox1.Text)
            help.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OperatorButtonsAppendToTheQueryInNewMode()
        Using editor As New FEmp()
            editor.Show()
            editor.btnNew.PerformClick()
            editor.txtLN.Text = "here "
            editor.Button1.PerformClick()
            editor.Button2.PerformClick()
            ' Each button appends its operator with no space, so "here " supplies the only
            ' separator.
            Assert.Equal("here inurl:filetype:", editor.txtLN.Text)
        End Using
    End Sub

End Class
