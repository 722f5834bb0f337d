Partial Public Class FEmp
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLN As System.Windows.Forms.TextBox
    Friend WithEvents txtFN As System.Windows.Forms.TextBox
    Friend WithEvents cboId As System.Windows.Forms.ComboBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents textbox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnmanage As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FEmp))
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLN = New System.Windows.Forms.TextBox
        Me.txtFN = New System.Windows.Forms.TextBox
        Me.cboId = New System.Windows.Forms.ComboBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.btnmanage = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.textbox1 = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.Button7 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(568, 16)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 24)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "&Delete"
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(448, 16)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(96, 24)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = "&Edit"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(568, 56)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(328, 56)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 24)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "&Save"
        '
        'btnNew
        '
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(328, 16)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(96, 24)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "&New"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 19)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Query :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Title : "
        '
        'txtLN
        '
        Me.txtLN.BackColor = System.Drawing.Color.White
        Me.txtLN.Location = New System.Drawing.Point(16, 160)
        Me.txtLN.Name = "txtLN"
        Me.txtLN.ReadOnly = True
        Me.txtLN.Size = New System.Drawing.Size(648, 21)
        Me.txtLN.TabIndex = 13
        Me.txtLN.Text = ""
        '
        'txtFN
        '
        Me.txtFN.BackColor = System.Drawing.Color.White
        Me.txtFN.Location = New System.Drawing.Point(16, 104)
        Me.txtFN.Name = "txtFN"
        Me.txtFN.ReadOnly = True
        Me.txtFN.Size = New System.Drawing.Size(128, 21)
        Me.txtFN.TabIndex = 12
        Me.txtFN.Text = ""
        '
        'cboId
        '
        Me.cboId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboId.Location = New System.Drawing.Point(16, 16)
        Me.cboId.Name = "cboId"
        Me.cboId.Size = New System.Drawing.Size(296, 21)
        Me.cboId.TabIndex = 19
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(344, 224)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(88, 23)
        Me.Button6.TabIndex = 25
        Me.Button6.Text = "allintitle:"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(56, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "inurl:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(152, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "filetype:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(248, 224)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 23)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "site:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(440, 224)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 23)
        Me.Button4.TabIndex = 29
        Me.Button4.Text = "intitle:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(536, 224)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 23)
        Me.Button5.TabIndex = 30
        Me.Button5.Text = "intext:"
        '
        'btnmanage
        '
        Me.btnmanage.Enabled = False
        Me.btnmanage.Image = CType(resources.GetObject("btnmanage.Image"), System.Drawing.Image)
        Me.btnmanage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnmanage.Location = New System.Drawing.Point(328, 88)
        Me.btnmanage.Name = "btnmanage"
        Me.btnmanage.Size = New System.Drawing.Size(336, 24)
        Me.btnmanage.TabIndex = 32
        Me.btnmanage.Text = "&FileType Manager / Exit Filetype Manger"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(16, 48)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(296, 134)
        Me.ListBox1.TabIndex = 38
        Me.ListBox1.Visible = False
        '
        'textbox1
        '
        Me.textbox1.Location = New System.Drawing.Point(328, 160)
        Me.textbox1.Name = "textbox1"
        Me.textbox1.ReadOnly = True
        Me.textbox1.Size = New System.Drawing.Size(336, 21)
        Me.textbox1.TabIndex = 39
        Me.textbox1.Text = ""
        Me.textbox1.Visible = False
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(328, 120)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(336, 24)
        Me.Button8.TabIndex = 40
        Me.Button8.Text = "Site Manager / Exit Site Manager"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(200, 256)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(88, 23)
        Me.Button9.TabIndex = 41
        Me.Button9.Text = "link:"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(296, 256)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(88, 23)
        Me.Button10.TabIndex = 42
        Me.Button10.Text = "define:"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(392, 256)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(88, 23)
        Me.Button11.TabIndex = 43
        Me.Button11.Text = "cache:"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(488, 256)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(88, 23)
        Me.Button12.TabIndex = 44
        Me.Button12.Text = "stocks:"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(104, 256)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(88, 23)
        Me.Button13.TabIndex = 45
        Me.Button13.Text = "allinurl:"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 358)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(680, 22)
        Me.StatusBar1.TabIndex = 46
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(88, 296)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(504, 23)
        Me.Button7.TabIndex = 31
        Me.Button7.Text = "Help"
        '
        'FEmp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(680, 380)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.textbox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.btnmanage)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLN)
        Me.Controls.Add(Me.txtFN)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboId)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FEmp"
        Me.Text = "Query Editor"
        Me.ResumeLayout(False)

    End Sub

End Class
