Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "Each title has a query template. In the main window, choose a title, type in the Search Box and press Search." & vbCrLf & vbCrLf & _
            "Search lowercases the template, then puts the Search Box text in place of ""here"" and the checked file formats in place of ""types"", as ""(pdf|doc)"". " & _
            "For the title ""In Sites"" it also puts the checked sites in place of ""sites""." & vbCrLf & vbCrLf & _
            "Query Editor: choose a title to see its query. New and Edit open the title and query for typing, Save writes them, Cancel drops them and Delete removes the title." & vbCrLf & vbCrLf & _
            "The operator buttons (inurl:, filetype:, site: ...) append their operator to the end of the query, only in New or Edit mode." & vbCrLf & vbCrLf & _
            "FileType Manager keeps the file formats of the chosen title. Site Manager keeps the sites offered for the title ""In Sites""."
        '
        'Form4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(480, 260)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form4"
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub

End Class
