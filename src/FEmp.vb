' Keeps saved search queries, per-title formats and a site list in a Jet database file, db.gbt,
' which sits beside the executable, and lets the user browse and edit them. The field activemode
' picks the view: 1 edits title and query rows of tb in two text boxes, 2 lists the format rows of
' tb2 for the title chosen in the combo, and 3 lists rows of the site table. btnmanage and Button8
' switch modes and call mod1, mod2 or mod3 to swap the visible controls. New and Edit set
' intAccion, then Save routes the inputs to newr or edit with the current mode's table and key.
' Each data helper opens its own OleDb connection built from strPath and writes its result to the
' status bar, so the Load handler must set strPath before any of them runs.
Partial Public Class FEmp

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds 1 after New and 2 after Edit; Save reads it to choose between insert and update. It is
    ''' not reset afterwards, so it keeps the last action.
    ''' </summary>
    Dim intAccion As Integer
    ''' <summary>
    ''' Holds 1, 2 or 3 for the title/query view, the format view and the site view; every button
    ''' handler branches on it.
    ''' </summary>
    Dim activemode As Integer
    Dim changer As Boolean
    ''' <summary>
    ''' Becomes "&lt;startup folder&gt;\db.gbt;" in the Load handler and is appended after "DATA
    ''' SOURCE=" in every connection string.
    ''' </summary>
    Dim strPath As String

    '///////////Funciones sql ////////////////
    Public Function newr(ByVal insert As String, ByVal insert2 As String, ByVal tabelname As String, ByVal filedname1 As String, ByVal filedname2 As String) As String
        ' The connection is created before Try so that the Catch block can close it when Open or
        ' the insert throws.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            ' Doubling single quotes keeps the text inside its SQL literal, e.g. Bob's becomes
            ' 'Bob''s'.
            Dim titlenew As String = Replace(insert, "'", "''")
            Dim bodynew As String = Replace(insert2, "'", "''")
            ' Table and column names are joined in as given and only the two values are quoted,
            ' e.g. newr("a","b","tb","title","query") runs Insert Into tb(title,query)Values ('a',
            ' 'b').
            comando.CommandText = "Insert Into " & tabelname & "(" & filedname1 & "," & filedname2 & ")Values ('" & titlenew & "', '" & bodynew & "')"
            comando.Connection = cn
            comando.Connection.Open()
            comando.ExecuteNonQuery()
            cn.Close()
            ' Success and failure are shown on the status bar. A failure's message is also
            ' returned, so Save keeps the inputs.
            StatusBar1.Text = "Save."
        Catch ex As Exception
            cn.Close()
            StatusBar1.Text = ex.Message
            ' On success nothing is returned, so the result is Nothing, which VB string comparison
            ' treats as equal to ""; callers test <> "" to detect failure.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Loads the tb row whose title equals the combo text into txtFN and txtLN. If several rows
    ''' share that title, the last one read wins; if none match, the boxes keep their old text. It
    ''' then enables manage, Edit and Delete.
    ''' </summary>
    Public Function find() As String
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
            comando.CommandText = "SELECT * FROM tb WHERE title='" & Replace(Me.cboId.Text, "'", "''") & "'"
            comando.Connection = cn
            cn.Open()
            Dim Lector As System.Data.OleDb.OleDbDataReader = comando.ExecuteReader()
            While Lector.Read
                txtFN.Text = Lector.Item("title")
                txtLN.Text = Lector.Item("query")
            End While
            cn.Close()
            btnmanage.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Catch ex As Exception
            StatusBar1.Text = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Clears the combo and refills it with every title in tb, in the order the database returns
    ''' them, since there is no ORDER BY.
    ''' </summary>
    Public Function loadCBO() As String
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
            comando.CommandText = "SELECT title FROM tb"
            comando.Connection = cn
            cn.Open()
            Dim Lector As System.Data.OleDb.OleDbDataReader = comando.ExecuteReader()
            Me.cboId.Items.Clear()
            While Lector.Read
                Me.cboId.Items.Add(Lector("title"))
            End While
            cn.Close()
        Catch ex As Exception
            StatusBar1.Text = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' The condition is appended raw after WHERE, so callers must escape the values inside it
    ''' themselves, as Save does. Every matching row gets the same two values, and when nothing
    ''' matches the status still reads "Edited."
    ''' </summary>
    Public Function edit(ByVal insert As String, ByVal insert2 As String, ByVal tabelname As String, _
                ByVal filedname1 As String, ByVal filedname2 As String, ByVal cond As String) As String
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            Dim titlenew As String = Replace(insert, "'", "''")
            Dim bodynew As String = Replace(insert2, "'", "''")
            comando.CommandText = "Update " & tabelname & " Set " & filedname1 & "= '" & titlenew & "', " & filedname2 & "= '" & bodynew & "'  WHERE " & cond
            comando.Connection = cn
            comando.Connection.Open()
            comando.ExecuteNonQuery()
            cn.Close()
            StatusBar1.Text = "Edited."
        Catch ex As Exception
            cn.Close()
            StatusBar1.Text = ex.Message
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Failures show only on the status bar, and no message is returned; the Delete button's
    ''' handler ignores the result anyway.
    ''' </summary>
    Public Function delete(ByVal tabelname As String, ByVal cond As String) As String
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            comando.CommandText = "Delete From " & tabelname & " WHERE " & cond
            comando.Connection = cn
            comando.Connection.Open()
            comando.ExecuteNonQuery()
            cn.Close()
            StatusBar1.Text = "Delete."
        Catch ex As Exception
            cn.Close()
            StatusBar1.Text = ex.Message
        End Try
    End Function


    '////////////////////////////////////////////////////////////////////////////////

#Region "Deshabilita textbox del formulario"
    ''' <summary>
    ''' conditon checks txtLN.ReadOnly, so these two methods also decide whether the search-operator
    ''' buttons can append text.
    ''' </summary>
    Private Sub EnabledField()
        Me.txtFN.ReadOnly = False
        Me.txtLN.ReadOnly = False
    End Sub
    Private Sub DisabledField()
        Me.txtFN.ReadOnly = True
        Me.txtLN.ReadOnly = True
    End Sub
#End Region

#Region "Botones"

    ''' <summary>
    ''' Starts an insert. It clears the inputs and leaves only Save and Cancel enabled, so the user
    ''' must finish or cancel before switching action.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        intAccion = 1
        txtFN.Text = ""
        txtLN.Text = ""
        btnNew.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        btnSave.Enabled = True
        btnCancel.Enabled = True
        If activemode = 1 Then
            txtFN.Focus()
            ' In mode 1 the title list is emptied while adding; Save and Cancel both reload it
            ' with loadCBO.
            cboId.Enabled = False
            cboId.Items.Clear()
        End If
        ' In mode 2 Save takes the new row's title from cboId.Text, so the combo is disabled to
        ' hold that title fixed while the format is typed.
        If activemode = 2 Or activemode = 3 Then
            cboId.Enabled = False
            textbox1.ReadOnly = False
            textbox1.Text = ""
            textbox1.Focus()

        End If
        EnabledField()
        StatusBar1.Text = ""
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then writes through the branch for the current mode. When newr or
    ''' edit returns a message, it exits before the UI reset, so the user's input stays for another
    ''' try.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If (MsgBox("؟Save changes?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No) Then
            Exit Sub
        End If
        If activemode = 1 Then 'define en que curzor vamos a trabajar
            If intAccion = 1 Then 'inserR
                If newr(txtFN.Text, txtLN.Text, "tb", "title", "query") <> "" Then Exit Sub
            ElseIf intAccion = 2 Then 'editar
                ' The combo stays disabled during Edit, so its text is still the title chosen
                ' before editing. Renaming therefore works: choose a, type b in txtFN, and this
                ' runs Update tb Set title= 'b', ... WHERE title='a'.
                Dim que As String = "title='" & Replace(cboId.Text, "'", "''") & "'"
                If edit(txtFN.Text, txtLN.Text, "tb", "title", "query", que) <> "" Then Exit Sub
            End If
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            txtFN.Text = ""
            txtLN.Text = ""
            cboId.Enabled = True
            ' Reloads the combo so that a new or renamed title appears in it.
            loadCBO()
            DisabledField()
        End If

        If activemode = 2 Then 'define en que curzor vamos a trabajar
            If intAccion = 1 Then
                If newr(Me.cboId.Text, textbox1.Text, "tb2", "title", "format") <> "" Then Exit Sub
            ElseIf intAccion = 2 Then
                ' A tb2 row is identified by its title together with the format selected in the
                ' list, while textbox1 carries the replacement format.
                Dim que As String = "title='" & Replace(cboId.Text, "'", "''") & "'" & " AND format= '" & Replace(ListBox1.Text, "'", "''") & "'"
                If edit(cboId.Text, textbox1.Text, "tb2", "title", "format", que) <> "" Then Exit Sub
            End If
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            textbox1.Text = ""
            cboId.Enabled = True
            ListBox1.Items.Clear()
            ' Refills the list with the formats for the combo's title, so the saved change shows.
            find2()
            textbox1.ReadOnly = True
        End If
        If activemode = 3 Then 'define en que curzor vamos a trabajar
            If intAccion = 1 Then 'new
                ' Site rows are always written with the text yes in flag, and find3 lists only
                ' rows matching flag=yes.
                If newr(textbox1.Text, "yes", "site", "site", "flag") <> "" Then Exit Sub
            ElseIf intAccion = 2 Then 'ediar
                ' The update is keyed on the site selected in the list; ListBox1's selection
                ' handler copied it into textbox1 before the user edited it.
                Dim que As String = "site='" & Replace(ListBox1.Text, "'", "''") & "'"
                If edit(textbox1.Text, "yes", "site", "site", "flag", que) <> "" Then Exit Sub
            End If
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            textbox1.Text = ""
            cboId.Enabled = True
            textbox1.ReadOnly = True
            ListBox1.Items.Clear()
            find3()
        End If

    End Sub

    ''' <summary>
    ''' Writes nothing to the database. It only restores the idle button state and reloads the title
    ''' list; intAccion keeps its value.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If activemode = 1 Then
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            txtFN.Text = ""
            txtLN.Text = ""
            cboId.Enabled = True
            loadCBO()
            DisabledField()
        End If
        If activemode = 2 Or activemode = 3 Then
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            textbox1.Text = ""
            cboId.Enabled = True
            loadCBO()
            textbox1.ReadOnly = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' strPath must be set before loadCBO, because every helper builds its connection from it; for
    ''' example, a startup path of C:\App gives DATA SOURCE=C:\App\db.gbt;.
    ''' </summary>
    Private Sub FEmp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strPath = Application.StartupPath & "\db.gbt;"
        activemode = 1
        changer = True
        loadCBO()
    End Sub

    ''' <summary>
    ''' A combo selection loads the row in mode 1 and lists that title's formats in mode 2. Mode 3
    ''' hides the combo, so it has no branch.
    ''' </summary>
    Private Sub cboId_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboId.SelectedIndexChanged
        If activemode = 1 Then
            find()
        Else
            If activemode = 2 Then
                find2()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts an update without clearing the fields, so editing begins from the values loaded by
    ''' find or by the list selection. It unlocks txtFN, txtLN and textbox1 in any mode; only the
    ''' visible ones matter.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Me.intAccion = 2
        Me.btnNew.Enabled = False
        Me.btnEdit.Enabled = False
        Me.btnDelete.Enabled = False
        Me.btnSave.Enabled = True
        Me.btnCancel.Enabled = True
        Me.cboId.Enabled = False
        Me.textbox1.ReadOnly = False
        Me.StatusBar1.Text = ""
        EnabledField()
    End Sub

    ''' <summary>
    ''' Answering No returns focus to the combo. Each mode's branch ends with Exit Sub, so only one
    ''' delete runs.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If (MsgBox("؟Delete?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "") = MsgBoxResult.No) Then
            Me.cboId.Focus()
            Exit Sub
        End If
        If activemode = 1 Then
            Dim que As String = "title='" & Replace(Me.cboId.Text, "'", "''") & "'"
            ' The result is ignored and the UI is reset either way; any error stays on the status
            ' bar.
            delete("tb", que)
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            txtFN.Text = ""
            txtLN.Text = ""
            cboId.Enabled = True
            loadCBO()
            DisabledField()
            Exit Sub
        End If
        If activemode = 2 Then
            ' Deletes only the tb2 row matching both the combo's title and the format selected in
            ' the list.
            Dim que As String = "title='" & Replace(cboId.Text, "'", "''") & "'" & " AND format='" & Replace(Me.ListBox1.Text, "'", "''") & "'"
            delete("tb2", que)
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            textbox1.Text = ""
            cboId.Enabled = True
            ListBox1.Items.Clear()
            textbox1.ReadOnly = True
            find2()
            Exit Sub
        End If
        If activemode = 3 Then
            ' Deletes every site row whose site equals the list selection.
            Dim que As String = "site='" & Replace(ListBox1.Text, "'", "''") & "'"
            delete("site", que)
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnNew.Enabled = True
            textbox1.Text = ""
            cboId.Enabled = True
            loadCBO()
            textbox1.ReadOnly = True
            ListBox1.Items.Clear()
            find3()
            Exit Sub
        End If
    End Sub

#Region "Botones de Filetype"
    ''' <summary>
    ''' Appends the operator at the end of the query text, not at the cursor, and only while
    ''' conditon allows editing; the other operator buttons follow the same pattern.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "inurl:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If conditon() Then
            txtLN.Text = txtLN.Text & "allintitle:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If conditon() Then
            txtLN.Text = txtLN.Text & "filetype:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If conditon() Then
            txtLN.Text = txtLN.Text & "site:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If conditon() Then
            txtLN.Text = txtLN.Text & "intitle:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If conditon() Then
            txtLN.Text = txtLN.Text & "intext:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Toggles between modes 1 and 2, and leaving mode 3 also goes to mode 2. The list is cleared
    ''' first so that site entries do not linger, and find2 then lists the formats for the current
    ''' combo text.
    ''' </summary>
    Private Sub btnmanage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmanage.Click

        If activemode = 1 Or activemode = 3 Then
            Me.ListBox1.Items.Clear()
            activemode = 2
            mod2()
            find2()
            Exit Sub
        End If
        ' Going back to mode 1 only swaps controls; txtFN and txtLN keep whatever they held
        ' before.
        If activemode = 2 Then
            activemode = 1
            mod1()
            Exit Sub
        End If
    End Sub

#Region "Modulo Filetype"

    ''' <summary>
    ''' Lists the format column of each tb2 row whose title equals the combo text, after escaping
    ''' its quotes. It then enables manage, Edit and Delete.
    ''' </summary>
    Public Function find2() As String
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
            comando.CommandText = "SELECT * FROM tb2 WHERE title='" & Replace(Me.cboId.Text, "'", "''") & "'"
            comando.Connection = cn
            cn.Open()
            Dim Lector As System.Data.OleDb.OleDbDataReader = comando.ExecuteReader()
            ListBox1.Items.Clear()
            While Lector.Read
                Me.ListBox1.Items.Add(Lector("format"))
            End While
            cn.Close()
            btnmanage.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Catch ex As Exception
            StatusBar1.Text = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Only swaps which controls are visible; the caller loads the data.
    ''' </summary>
    Function mod2()
        Me.cboId.Show()
        Me.txtLN.Hide()
        Me.txtFN.Hide()
        Me.textbox1.Show()
        Me.ListBox1.Show()
    End Function

    Function mod1()
        Me.cboId.Show()
        Me.txtLN.Show()
        Me.txtFN.Show()
        Me.textbox1.Hide()
        Me.ListBox1.Hide()
    End Function

    ''' <summary>
    ''' Copying the selection into textbox1 lets Edit start from the current value. The edit and
    ''' delete keys in modes 2 and 3 read ListBox1.Text directly.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Me.textbox1.Text = Me.ListBox1.Text
    End Sub

#End Region

    ''' <summary>
    ''' Cycles 1 to 3, 2 to 3 and 3 to 1. Each Exit Sub is required: without the first one, mode 1
    ''' would become 3 and then match the third test and go straight back to 1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If activemode = 1 Then
            activemode = 3
            mod3()
            Exit Sub
        End If
        If activemode = 2 Then
            activemode = 3
            mod3()
            Exit Sub
        End If
        If activemode = 3 Then

            activemode = 1
            mod1()
            Exit Sub
        End If

    End Sub

#Region "Modulo Sites"
    ''' <summary>
    ''' Unlike mod1 and mod2, this loads its own data by calling find3. It hides the combo, so combo
    ''' selection has no effect in mode 3.
    ''' </summary>
    Function mod3()
        Me.txtLN.Hide()
        Me.txtFN.Hide()
        Me.cboId.Hide()
        Me.textbox1.Show()
        Me.ListBox1.Show()
        find3()
    End Function

    ''' <summary>
    ''' Fills the list with the site column of rows where flag=yes, replacing earlier items, then
    ''' enables manage, Edit and Delete.
    ''' </summary>
    Public Function find3() As String
        Try
            Dim comando As New System.Data.OleDb.OleDbCommand
            Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & strPath)
            comando.CommandText = "SELECT * FROM site WHERE flag=yes"
            comando.Connection = cn
            cn.Open()
            Dim Lector As System.Data.OleDb.OleDbDataReader = comando.ExecuteReader()
            ListBox1.Items.Clear()
            While Lector.Read
                Me.ListBox1.Items.Add(Lector("site"))
            End While
            cn.Close()
            btnmanage.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Catch ex As Exception
            StatusBar1.Text = ex.Message
        End Try
    End Function

#End Region

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "allinurl:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "link:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "define:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "cache:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If conditon() Then
            txtLN.Text = txtLN.Text & "stock:"
        Else
            MessageBox.Show("Woking on EDIT mode OR NEW mode")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only while txtLN is visible (mode 1) and editable (after New or Edit). Or
    ''' evaluates both sides, which is harmless here.
    ''' </summary>
    Function conditon() As Boolean
        If txtLN.Visible = False Or txtLN.ReadOnly = True Then
            Return False

        End If
        Return True
    End Function

    ''' <summary>
    ''' Each click opens another independent, non-modal Form4 window.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim f4 As New Form4
        f4.Show()
    End Sub

End Class
