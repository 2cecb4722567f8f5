Partial Class frmLogPath
    Inherits Arv1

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Edit As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Lbx_Chars As System.Windows.Forms.ListBox
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents Tbx_Path As System.Windows.Forms.TextBox
    Friend WithEvents Tbx_Char As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Main As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogPath))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Tbx_Path = New System.Windows.Forms.TextBox()
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tbx_Char = New System.Windows.Forms.TextBox()
        Me.Btn_Edit = New System.Windows.Forms.Button()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Lbx_Chars = New System.Windows.Forms.ListBox()
        Me.Btn_New = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_Main = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(216, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 32)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "-=SHOP CONFIGURATION=-"
        '
        'Tbx_Path
        '
        Me.Tbx_Path.BackColor = System.Drawing.SystemColors.Window
        Me.Tbx_Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_Path.Location = New System.Drawing.Point(256, 208)
        Me.Tbx_Path.Name = "Tbx_Path"
        Me.Tbx_Path.Size = New System.Drawing.Size(432, 23)
        Me.Tbx_Path.TabIndex = 1
        Me.Tbx_Path.Text = ""
        '
        'Btn_Browse
        '
        Me.Btn_Browse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.Location = New System.Drawing.Point(688, 208)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(48, 23)
        Me.Btn_Browse.TabIndex = 2
        Me.Btn_Browse.Text = "...."
        '
        'Btn_Save
        '
        Me.Btn_Save.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.Location = New System.Drawing.Point(256, 256)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Save.TabIndex = 3
        Me.Btn_Save.Text = "Save Shop"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(256, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "File path"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Shop name"
        '
        'Tbx_Char
        '
        Me.Tbx_Char.BackColor = System.Drawing.SystemColors.Window
        Me.Tbx_Char.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_Char.Location = New System.Drawing.Point(256, 144)
        Me.Tbx_Char.Name = "Tbx_Char"
        Me.Tbx_Char.Size = New System.Drawing.Size(176, 23)
        Me.Tbx_Char.TabIndex = 0
        Me.Tbx_Char.Text = ""
        '
        'Btn_Edit
        '
        Me.Btn_Edit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Edit.Location = New System.Drawing.Point(240, 488)
        Me.Btn_Edit.Name = "Btn_Edit"
        Me.Btn_Edit.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Edit.TabIndex = 5
        Me.Btn_Edit.Text = "Edit Shop"
        '
        'Btn_Delete
        '
        Me.Btn_Delete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Delete.Location = New System.Drawing.Point(408, 488)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Delete.TabIndex = 6
        Me.Btn_Delete.Text = "Delete Shop"
        '
        'Lbx_Chars
        '
        Me.Lbx_Chars.BackColor = System.Drawing.SystemColors.Window
        Me.Lbx_Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbx_Chars.ItemHeight = 16
        Me.Lbx_Chars.Location = New System.Drawing.Point(48, 128)
        Me.Lbx_Chars.Name = "Lbx_Chars"
        Me.Lbx_Chars.Size = New System.Drawing.Size(176, 308)
        Me.Lbx_Chars.TabIndex = 8
        '
        'Btn_New
        '
        Me.Btn_New.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_New.Location = New System.Drawing.Point(72, 488)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(168, 32)
        Me.Btn_New.TabIndex = 4
        Me.Btn_New.Text = "New Shop"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Existing Shops :"
        '
        'Btn_Main
        '
        Me.Btn_Main.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Main.Location = New System.Drawing.Point(576, 488)
        Me.Btn_Main.Name = "Btn_Main"
        Me.Btn_Main.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Main.TabIndex = 7
        Me.Btn_Main.Text = "Main Page"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(256, 288)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(208, 144)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'frmLogPath
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Btn_Main)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.Lbx_Chars)
        Me.Controls.Add(Me.Btn_Delete)
        Me.Controls.Add(Me.Btn_Edit)
        Me.Controls.Add(Me.Tbx_Char)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_Browse)
        Me.Controls.Add(Me.Tbx_Path)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogPath"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Tbx_Path, 0)
        Me.Controls.SetChildIndex(Me.Btn_Browse, 0)
        Me.Controls.SetChildIndex(Me.Btn_Save, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Tbx_Char, 0)
        Me.Controls.SetChildIndex(Me.Btn_Edit, 0)
        Me.Controls.SetChildIndex(Me.Btn_Delete, 0)
        Me.Controls.SetChildIndex(Me.Lbx_Chars, 0)
        Me.Controls.SetChildIndex(Me.Btn_New, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Btn_Main, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
