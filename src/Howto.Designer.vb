Partial Class Howto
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(259, 488)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 32)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Close"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(211, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "How to..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(71, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(536, 56)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "To use this program there are some simple steps you have to go through. In other " & _
            "words, you need to configure your shops by saving the path to your characters in " & _
            "your Anarchy Online directory along with a ""Shop-name"". The reason for this is th" & _
            "at this program gets its data from this certain file which is connected to your p" & _
            "ersonal ingame AO Shop."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(72, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(544, 88)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "The first page showing after the program starts is the page where you check your " & _
            "shops for sold items. To configure your shops you want to hit the ""Configure Sho" & _
            "ps"" button. To save a new shop you then simply press ""New Shop"" and write in a nam" & _
            "e of the shop in the first textbox. To finish the process you need to browse you" & _
            "r way to the character folder for the character you are making a shop for in the " & _
            "Anarchy Online installation directory. The path will typically look something lik" & _
            "e this:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(72, 368)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(536, 72)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "When you save a shop and it appears in the listbox to the left it will also show " & _
            "up back on the first page in the combobox. So to check for new items on any save" & _
            "d shop you now simply select the shop from the combobox on first page and the bi" & _
            "g richtext box will update with the latest sold items in the selected shop. All " & _
            "shops saved this way is saved permanently and you can have as many shops as you " & _
            "wish, almost... :)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(72, 440)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(544, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Finally, remember that this is just an early beta. There might be bugs."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(72, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(544, 72)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Im afraid i havent found a good way to figure out which ""Charxxxxxxxxxx"" folder bel" & _
            "ongs to which character name. One improvised method though is to look on the Inp" & _
            "utHistory.xml file under the \Chat\Windows\Window1\ folder on each Character. This" & _
            " file shows you the latest dialogs from ingame, so you should be able to figure " & _
            "out which of them it is. Afterall this is a one time job, so its not that bad :)"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(72, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(544, 96)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = " ""C:\Program Files\Funcom\Anarchy Online\Prefs\[Account Name]\Charxxxxxxxxxx\"". Th" & _
            "ere will be one ""Charxxxxxxxxx"" folder for each of your chars on each of your ac" & _
            "counts, so you have to figure out which one belongs to the character you want. A" & _
            "fter pressing ok in the Folder browser dialog box the chosen character path will" & _
            " appear in the long textbox beneath together with a ""Save"" button. After saving " & _
            "the data your shop will appear in the big listbox to the left on the page. All y" & _
            "our shops will show in that box at all times, making it easy for you to manage t" & _
            "hem. "
        '
        'Howto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.ClientSize = New System.Drawing.Size(686, 564)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Howto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Howto"
        Me.ResumeLayout(False)

    End Sub

End Class
