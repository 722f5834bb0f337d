' A single form drives a search tool: it reads search categories from a local Jet database and
' builds a search URL from the stored query template, the user's text and checked options, then
' shows the results in an embedded web browser. On load, strPath is set and the category list is
' filled. Choosing a category refills the format list and, for the "In Sites" category, the site
' list. Button4 assembles the final query from query(), filetype() and sitefind(), which read
' those lists. Toolbar pictures and menu items drive browser navigation, dialogs and closing.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class Form1

    Dim type As String
    Dim strPath As String

    <STAThread()> Shared Sub Main()
        Application.Run(New Form1)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The trailing semicolon ends the Data Source value, because every query method appends
        ' strPath directly to its connection string.
        strPath = Application.StartupPath + "\db.gbt;"
        loadCBO()
    End Sub

    ''' <summary>
    ''' Template words in the stored query act as placeholders: "here" becomes the search text,
    ''' "types" becomes the checked formats, and for "In Sites" only "sites" becomes the checked
    ''' sites. Each substitution runs after lowercasing, so the inserted text keeps its own case.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim URL As String
        Dim qq As String
        qq = query()
        Try

            ' When query() finds no row, it returns Nothing, ToLower throws, and the query falls
            ' back to an empty string.
            qq = qq.ToLower()
        Catch
            qq = ""
        End Try
        ' Replace matches every occurrence, so a placeholder word that also appears inside other
        ' template text is substituted there too.
        qq = qq.Replace("here", TextBox1.Text)
        qq = qq.Replace("types", filetype())

        qq = qq.Replace("arabian gulf", "persian gulf")
        qq = qq.Replace("sarina", "Sarina is my love")

        If Com1.Text <> "In Sites" Then
            ' EscapeDataString percent-encodes spaces, parentheses and pipes, so the whole
            ' assembled query travels as one q parameter.
            URL = "http://www.google.com/search?q=" + Uri.EscapeDataString(qq)


            AxWebBrowser2.Navigate(URL)

        Else
            qq = qq.Replace("sites", sitefind())
            URL = "http://www.google.com/search?q=" + Uri.EscapeDataString(qq)
            AxWebBrowser2.Navigate(URL)

        End If

    End Sub
    ''' <summary>
    ''' Fills the category combo from the title column of tb. Any database error goes to the status
    ''' bar and leaves the combo unchanged.
    ''' </summary>
    Function loadCBO() As String
        Try
            Dim cmd As New OleDbCommand ' Create new OleDbCommand Object.
            Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)

            cmd.CommandText = "SELECT title FROM tb"
            cmd.Connection = connection
            connection.Open()

            Dim reader As OleDbDataReader
            reader = cmd.ExecuteReader()
            Me.Com1.Items.Clear()
            While reader.Read
                Me.Com1.Items.Add(reader("title"))

            End While


            connection.Close()



        Catch ex As Exception


            Me.StatusBar1.Text = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' find2 runs first for every selection, so the format list always matches the current title,
    ''' whichever mode follows.
    ''' </summary>
    Private Sub Com1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com1.SelectedIndexChanged
        find2()
        If Com1.Text <> "In Sites" Then
            ck2.Hide()
        ElseIf Com1.Text = "In Sites" Then
            ck2.Show()
            find3()
        End If

    End Sub
    Function find2() As String
        Try
            Dim cmd As New OleDbCommand ' Create new OleDbCommand Object.
            Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)

            ' The ? is positional in OleDb, so the parameter name is ignored and only the order of
            ' added parameters matters.
            cmd.CommandText = "SELECT * FROM tb2 WHERE title=?"
            cmd.Parameters.AddWithValue("@title", Com1.Text)
            cmd.Connection = connection
            connection.Open()

            Dim reader As OleDbDataReader
            reader = cmd.ExecuteReader()
            Me.ck1.Items.Clear()
            While reader.Read
                Me.ck1.Items.Add(reader("format"))

            End While
            connection.Close()


        Catch ex As Exception


            Me.StatusBar1.Text = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Joins the checked formats with pipes and wraps them in parentheses. For example, checked
    ''' "pdf" and "doc" give "pdf|doc|", the last pipe is removed, and the result is "(pdf|doc)".
    ''' The loop walks indexes from 0 and stops once it has counted every checked item. With nothing
    ''' checked, q stays Nothing, q.Length throws, and the Catch returns "".
    ''' </summary>
    Function filetype() As String
        Dim ItCount As Integer
        Dim counter As Integer
        Dim q As String
        Try
            counter = ck1.CheckedItems.Count
            ItCount = 0
            Do Until counter = 0
                If (ck1.GetItemChecked(ItCount)) Then
                    q = q & Me.ck1.Items(ItCount) & "|"
                    counter = counter - 1
                End If
                ItCount = ItCount + 1
            Loop

            ItCount = q.Length
            ItCount = ItCount - 1
            q = q.Remove(ItCount, 1)
            q = "(" + q + ")"

            Return q

        Catch ex As Exception
            Return ""

        End Try
    End Function
    Function query() As String
        Dim q As String

        Try
            Dim cmd As New OleDbCommand ' Create new OleDbCommand Object.
            Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)

            ' If several rows share the title, the loop keeps overwriting q, so the last row read
            ' wins.
            cmd.CommandText = "SELECT * FROM tb WHERE title=?"
            cmd.Parameters.AddWithValue("@title", Com1.Text)
            cmd.Connection = connection
            connection.Open()
            Dim reader As OleDbDataReader
            reader = cmd.ExecuteReader()

            While reader.Read
                q = reader("query")
            End While
            connection.Close()

        Catch ex As Exception
            Me.StatusBar1.Text = ex.Message
        End Try
        Return q
    End Function
    Function find3() As String
        Try
            Dim cmd As New OleDbCommand ' Create new OleDbCommand Object.
            Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)

            ' Only sites whose yes/no flag column is set are offered for the "In Sites" search.
            cmd.CommandText = "SELECT * FROM site WHERE flag=yes"
            cmd.Connection = connection
            connection.Open()
            Dim reader As OleDbDataReader
            reader = cmd.ExecuteReader()
            Me.ck2.Items.Clear()
            While reader.Read
                Me.ck2.Items.Add(reader("site"))
            End While
            connection.Close()
        Catch ex As Exception
            Me.StatusBar1.Text = ex.Message
        End Try
    End Function


    ''' <summary>
    ''' GoBack throws when there is no history, and the Catch reloads the current page instead.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        'back button for explorer
        Try
            AxWebBrowser2.GoBack()
        Catch
            AxWebBrowser2.Refresh2()
        End Try
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        'Go forward for explorer
        Try
            AxWebBrowser2.GoForward()
        Catch
            AxWebBrowser2.Refresh2()
        End Try
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        'reload button for explorer
        AxWebBrowser2.Refresh2()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        'Stop explorer
        AxWebBrowser2.Stop()

    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub

    ''' <summary>
    ''' The combo is reloaded after the modal dialog closes, so categories changed there appear at
    ''' once.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim chd As FEmp = New FEmp()

        chd.ShowDialog()
        chd.Dispose()
        loadCBO()


    End Sub

    ''' <summary>
    ''' Builds the same kind of group as filetype, but with " | " separators. Removing the character
    ''' at Length - 2 drops the final pipe: "a.com | b.com | " becomes "a.com | b.com  " and then "(
    ''' a.com | b.com  )". With no site checked, w is Nothing, the exception shows a warning, and ""
    ''' is returned.
    ''' </summary>
    Public Function sitefind() As String
        Dim ItCount As Integer
        Dim counter As Integer
        Dim w As String
        Try
            counter = ck2.CheckedItems.Count
            ItCount = 0
            Do Until counter = 0
                If (ck2.GetItemChecked(ItCount)) Then
                    w = w & Me.ck2.Items(ItCount) & " | "
                    counter = counter - 1
                End If
                ItCount = ItCount + 1
            Loop
            ItCount = w.Length
            ItCount = ItCount - 2
            w = w.Remove(ItCount, 1)
            w = "( " + w + ")"
            Return w
        Catch ex As Exception
            MessageBox.Show("You did not select any site", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return ""
        End Try

    End Function


    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking any status panel turns on the embedded browser's own status bar.
    ''' </summary>
    Private Sub StatusBar1_PanelClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles StatusBar1.PanelClick
        AxWebBrowser2.StatusBar = True
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim chd As Form3 = New Form3()

        chd.ShowDialog()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        AxWebBrowser2.Navigate("http://updates.example/status/update.htm")
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
    End Sub
End Class
