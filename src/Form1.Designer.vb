Partial Class Form1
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
    Friend WithEvents Cbx_Shops As System.Windows.Forms.ComboBox
    Friend WithEvents Rtb_Items As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Howto As System.Windows.Forms.Button
    Friend WithEvents Btn_Config As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Cbx_Shops = New System.Windows.Forms.ComboBox()
        Me.Rtb_Items = New System.Windows.Forms.RichTextBox()
        Me.Btn_Howto = New System.Windows.Forms.Button()
        Me.Btn_Config = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Cbx_Shops
        '
        Me.Cbx_Shops.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbx_Shops.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbx_Shops.Location = New System.Drawing.Point(48, 48)
        Me.Cbx_Shops.Name = "Cbx_Shops"
        Me.Cbx_Shops.Size = New System.Drawing.Size(256, 24)
        Me.Cbx_Shops.TabIndex = 0
        '
        'Rtb_Items
        '
        Me.Rtb_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Items.Location = New System.Drawing.Point(48, 96)
        Me.Rtb_Items.Name = "Rtb_Items"
        Me.Rtb_Items.ReadOnly = True
        Me.Rtb_Items.Size = New System.Drawing.Size(696, 368)
        Me.Rtb_Items.TabIndex = 1
        Me.Rtb_Items.Text = ""
        '
        'Btn_Howto
        '
        Me.Btn_Howto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Howto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Howto.Location = New System.Drawing.Point(408, 488)
        Me.Btn_Howto.Name = "Btn_Howto"
        Me.Btn_Howto.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Howto.TabIndex = 2
        Me.Btn_Howto.Text = "How to"
        '
        'Btn_Config
        '
        Me.Btn_Config.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_Config.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Config.Location = New System.Drawing.Point(576, 488)
        Me.Btn_Config.Name = "Btn_Config"
        Me.Btn_Config.Size = New System.Drawing.Size(168, 32)
        Me.Btn_Config.TabIndex = 3
        Me.Btn_Config.Text = "Configure Shops"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Config)
        Me.Controls.Add(Me.Btn_Howto)
        Me.Controls.Add(Me.Rtb_Items)
        Me.Controls.Add(Me.Cbx_Shops)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
