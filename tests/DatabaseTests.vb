''' <summary>
''' Runs the main window and query editor against a fresh copy of db.gbt for each test. Rows are
''' seeded through the editor's own insert, then the tests check lists, built search addresses and
''' the editor's add, rename and delete buttons. Each form is pointed at its file by setting strPath
''' after Show, so the Load handler's path is replaced, and before loadCBO, which fills the lists
''' from that file. Confirmation boxes are answered through ClickYes.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Column pairs passed to newr for each table: titles with query templates, titles with
    ''' formats, and sites with their flag.
    ''' </summary>
    Private Shared ReadOnly Fields As New Dictionary(Of String, String()) From {{"tb", {"title", "query"}}, {"tb2", {"title", "format"}}, {"site", {"site", "flag"}}}

    ' A fresh db.gbt holding rows given as table, first value, second value, written through the
    ' editor's own insert.
    Private Shared Function Seeded(ByVal ParamArray rows As String()) As String
        Dim db As String = FreshDb()
        Using edit As FEmp = Editor(db)
            ' Arguments are taken three at a time as table, first value, second value; for "tb",
            ' "Books", "here" newr gets "Books", "here", "tb", "title", "query".
            For i As Integer = 0 To rows.Length - 1 Step 3
                edit.newr(rows(i + 1), rows(i + 2), rows(i), Fields(rows(i))(0), Fields(rows(i))(1))
            Next
        End Using
        Return db
    End Function

    Private Shared Function Editor(ByVal db As String) As FEmp
        Dim form As New FEmp()
        form.Show()
        UseDb(form, db)
        form.loadCBO()
        Return form
    End Function

    Private Shared Function MainWindow(ByVal db As String) As Form1
        Dim form As New Form1()
        form.Show()
        UseDb(form, db)
        form.loadCBO()
        Return form
    End Function

    <Fact>
    Public Sub MainWindowListsTitlesAndShowsAMissingFileOnTheStatusBar()
        Using main As New Form1()
            main.Show()
            Assert.True(main.Visible)
            ' The status bar must already hold text after Load, before any database is set.
            Assert.NotEqual("", main.StatusBar1.Text)

            UseDb(main, Seeded("tb", "Books", "here", "tb", "In Sites", "here"))
            main.loadCBO()
            Assert.Equal({"Books", "In Sites"}, Texts(main.Com1.Items))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingATitleListsItsFormatsAndOnlyInSitesShowsFlaggedSites()
        ' The site named "yes" has flag "no", so ck2 listing only a.com shows the filter reads the
        ' flag column and not any "yes" in the row.
        Using main As Form1 = MainWindow(Seeded("tb", "Books", "here", "tb", "In Sites", "here", "tb2", "Books", "pdf",
                                                "tb2", "Other", "doc", "site", "a.com", "yes", "site", "yes", "no"))
            main.Com1.SelectedItem = "In Sites"
            Assert.True(main.ck2.Visible)
            Assert.Equal({"a.com"}, Texts(main.ck2.Items))
            main.Com1.SelectedItem = "Books"
            ' Other's doc must not appear, because ck1 holds only the chosen title's formats.
            Assert.Equal({"pdf"}, Texts(main.ck1.Items))
            Assert.False(main.ck2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SearchFillsTheTemplateAndNavigates()
        Using main As Form1 = MainWindow(Seeded("tb", "Books", "Here FileType:Types", "tb", "In Sites", "here site:sites", "tb2", "Books", "pdf",
                                                "tb2", "Books", "doc", "site", "a.com", "yes", "site", "b.com", "yes"))
            main.TextBox1.Text = "Cats"
            main.Com1.SelectedItem = "Books"
            main.ck1.SetItemChecked(0, True)
            main.ck1.SetItemChecked(1, True)
            main.Button4.PerformClick()
            ' The search text replaces "Here", the checked formats fill "filetype:(pdf|doc)", and
            ' the query is percent-encoded, so a space becomes %20, ":" %3A, "(" %28, "|" %7C and
            ' ")" %29.
            Assert.Equal("http://www.google.com/search?q=Cats%20filetype%3A%28pdf%7Cdoc%29", main.AxWebBrowser2.Text)

            main.Com1.SelectedItem = "In Sites"
            main.ck2.SetItemChecked(0, True)
            main.ck2.SetItemChecked(1, True)
            main.Button4.PerformClick()
            ' Sites are joined with spaces around each " | ", giving "site:( a.com | b.com  )",
            ' with two spaces before the close.
            Assert.Equal("http://www.google.com/search?q=Cats%20site%3A%28%20a.com%20%7C%20b.com%20%20%29", main.AxWebBrowser2.Text)

            main.Com1.Text = "No such title"
            main.Button4.PerformClick()
            ' A title missing from tb is expected to give an empty q rather than an error.
            Assert.Equal("http://www.google.com/search?q=", main.AxWebBrowser2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QueryEditorButtonOpensTheEditorAndTheMainWindowListsItsNewTitle()
        Dim db As String = FreshDb()
        Using main As Form1 = MainWindow(db)
            Dim opened As FEmp = Nothing
            ' The handler runs after the editor's Load, so it points the editor at this test's
            ' file again before saving.
            WhenOpen(Of FEmp)(Sub(edit)
                                  opened = edit
                                  UseDb(edit, db)
                                  edit.btnNew.PerformClick()
                                  edit.txtFN.Text = "Books"
                                  edit.txtLN.Text = "here"
                                  ClickYes(edit.btnSave)
                                  edit.Close()
                              End Sub)
            main.Button3.PerformClick()
            ' The new title appears once Button3 returns, so the main window reloads its list
            ' after the editor closes.
            Assert.Equal({"Books"}, Texts(main.Com1.Items))
            Assert.True(opened.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub QueryEditorInsertsRenamesAndDeletesRecords()
        Using edit As FEmp = Editor(FreshDb())
            edit.btnNew.PerformClick()
            ' Apostrophes in both fields must survive insert, rename and reload unchanged.
            edit.txtFN.Text = "O'Neil"
            edit.txtLN.Text = "here o'neil"
            ClickYes(edit.btnSave)
            Assert.Equal({"O'Neil"}, Texts(edit.cboId.Items))

            edit.cboId.SelectedItem = "O'Neil"
            Assert.Equal("here o'neil", edit.txtLN.Text)
            edit.btnEdit.PerformClick()
            edit.txtFN.Text = "Neil's"
            ClickYes(edit.btnSave)
            Assert.Equal({"Neil's"}, Texts(edit.cboId.Items))
            edit.cboId.SelectedItem = "Neil's"
            Assert.Equal("here o'neil", edit.txtLN.Text)

            ClickYes(edit.btnDelete)
            Assert.Empty(edit.cboId.Items)
        End Using
    End Sub

    <Fact>
    Public Sub FileTypeManagerAddsEditsAndDeletesTheTitlesFormats()
        Dim db As String = Seeded("tb", "Books", "here", "tb", "Papers", "here", "tb2", "Papers", "pdf")
        Using main As Form1 = MainWindow(db), edit As FEmp = Editor(db)
            main.Com1.SelectedItem = "Books"
            edit.cboId.SelectedItem = "Books"
            ' btnmanage shows the selected title's formats; Books has none, although Papers has
            ' pdf.
            edit.btnmanage.PerformClick()
            Assert.Empty(edit.ListBox1.Items)

            edit.btnNew.PerformClick()
            edit.textbox1.Text = "pdf"
            ClickYes(edit.btnSave)
            Assert.Equal({"pdf"}, Texts(edit.ListBox1.Items))

            edit.ListBox1.SelectedItem = "pdf"
            edit.btnEdit.PerformClick()
            edit.textbox1.Text = "doc"
            ClickYes(edit.btnSave)
            Assert.Equal({"doc"}, Texts(edit.ListBox1.Items))
            ' find2 is called directly because Books is still selected, so no selection change
            ' refreshes ck1.
            main.find2()
            Assert.Equal({"doc"}, Texts(main.ck1.Items))

            edit.btnNew.PerformClick()
            edit.textbox1.Text = "pdf"
            ClickYes(edit.btnSave)
            edit.ListBox1.SelectedItem = "pdf"
            ' Deleting the new pdf leaves doc, and Papers keeps its own pdf, so delete affects
            ' only the chosen title's row.
            ClickYes(edit.btnDelete)
            Assert.Equal({"doc"}, Texts(edit.ListBox1.Items))
            main.Com1.SelectedItem = "Papers"
            Assert.Equal({"pdf"}, Texts(main.ck1.Items))
        End Using
    End Sub

    <Fact>
    Public Sub SiteManagerAddsEditsAndDeletesSitesShownForInSites()
        Dim db As String = Seeded("tb", "In Sites", "here site:sites")
        Using main As Form1 = MainWindow(db), edit As FEmp = Editor(db)
            ' Button8 switches ListBox1 to the site list, whose entries the main window shows for
            ' In Sites.
            edit.Button8.PerformClick()
            Assert.Empty(edit.ListBox1.Items)

            edit.btnNew.PerformClick()
            edit.textbox1.Text = "a.com"
            ClickYes(edit.btnSave)
            edit.btnNew.PerformClick()
            edit.textbox1.Text = "c.com"
            ClickYes(edit.btnSave)
            Assert.Equal({"a.com", "c.com"}, Texts(edit.ListBox1.Items))

            edit.ListBox1.SelectedItem = "a.com"
            edit.btnEdit.PerformClick()
            edit.textbox1.Text = "b.com"
            ClickYes(edit.btnSave)
            Assert.Equal({"b.com", "c.com"}, Texts(edit.ListBox1.Items))
            main.Com1.SelectedItem = "In Sites"
            Assert.Equal({"b.com", "c.com"}, Texts(main.ck2.Items))

            edit.ListBox1.SelectedItem = "c.com"
            ClickYes(edit.btnDelete)
            Assert.Equal({"b.com"}, Texts(edit.ListBox1.Items))
        End Using
    End Sub

End Class
