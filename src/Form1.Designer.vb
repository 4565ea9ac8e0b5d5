<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Command3D8 = New System.Windows.Forms.Button()
        Me.Command3D6 = New System.Windows.Forms.Button()
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Command3D5 = New System.Windows.Forms.Button()
        Me.Command3D4 = New System.Windows.Forms.Button()
        Me.Command3D3 = New System.Windows.Forms.Button()
        Me.Command3D2 = New System.Windows.Forms.Button()
        Me.Command3D1 = New System.Windows.Forms.Button()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command3D8
        '
        Me.Command3D8.AutoSize = True
        Me.Command3D8.ForeColor = System.Drawing.Color.Black
        Me.Command3D8.Location = New System.Drawing.Point(388, 434)
        Me.Command3D8.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D8.Name = "Command3D8"
        Me.Command3D8.Size = New System.Drawing.Size(291, 32)
        Me.Command3D8.TabIndex = 19
        Me.Command3D8.Text = "Copy Sound"
        Me.Command3D8.UseVisualStyleBackColor = True
        Me.Command3D8.Visible = False
        '
        'Command3D6
        '
        Me.Command3D6.AutoSize = True
        Me.Command3D6.ForeColor = System.Drawing.Color.Black
        Me.Command3D6.Location = New System.Drawing.Point(438, 474)
        Me.Command3D6.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D6.Name = "Command3D6"
        Me.Command3D6.Size = New System.Drawing.Size(75, 60)
        Me.Command3D6.TabIndex = 18
        Me.Command3D6.Text = "Help"
        Me.Command3D6.UseVisualStyleBackColor = True
        '
        'File1
        '
        Me.File1.FormattingEnabled = True
        Me.File1.Location = New System.Drawing.Point(122, 36)
        Me.File1.Margin = New System.Windows.Forms.Padding(4)
        Me.File1.Name = "File1"
        Me.File1.Pattern = "*.*"
        Me.File1.Size = New System.Drawing.Size(250, 504)
        Me.File1.TabIndex = 17
        Me.File1.Visible = False
        '
        'Picture1
        '
        Me.Picture1.Image = My.Resources.Resources._1
        Me.Picture1.Location = New System.Drawing.Point(0, 8)
        Me.Picture1.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(111, 345)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
        '
        'Command3D5
        '
        Me.Command3D5.AutoSize = True
        Me.Command3D5.ForeColor = System.Drawing.Color.Black
        Me.Command3D5.Location = New System.Drawing.Point(388, 434)
        Me.Command3D5.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D5.Name = "Command3D5"
        Me.Command3D5.Size = New System.Drawing.Size(291, 32)
        Me.Command3D5.TabIndex = 14
        Me.Command3D5.Text = "Copy File(s) To Destination"
        Me.Command3D5.UseVisualStyleBackColor = True
        '
        'Command3D4
        '
        Me.Command3D4.AutoSize = True
        Me.Command3D4.ForeColor = System.Drawing.Color.Black
        Me.Command3D4.Location = New System.Drawing.Point(521, 474)
        Me.Command3D4.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D4.Name = "Command3D4"
        Me.Command3D4.Size = New System.Drawing.Size(75, 60)
        Me.Command3D4.TabIndex = 9
        Me.Command3D4.Text = "Find"
        Me.Command3D4.UseVisualStyleBackColor = True
        '
        'Command3D3
        '
        Me.Command3D3.AutoSize = True
        Me.Command3D3.ForeColor = System.Drawing.Color.Black
        Me.Command3D3.Location = New System.Drawing.Point(604, 474)
        Me.Command3D3.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D3.Name = "Command3D3"
        Me.Command3D3.Size = New System.Drawing.Size(75, 60)
        Me.Command3D3.TabIndex = 8
        Me.Command3D3.Text = "Quit"
        Me.Command3D3.UseVisualStyleBackColor = True
        '
        'Command3D2
        '
        Me.Command3D2.AutoSize = True
        Me.Command3D2.ForeColor = System.Drawing.Color.Black
        Me.Command3D2.Location = New System.Drawing.Point(388, 394)
        Me.Command3D2.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D2.Name = "Command3D2"
        Me.Command3D2.Size = New System.Drawing.Size(291, 32)
        Me.Command3D2.TabIndex = 3
        Me.Command3D2.Text = "Install Icon into Program Manager"
        Me.Command3D2.UseVisualStyleBackColor = True
        '
        'Command3D1
        '
        Me.Command3D1.AutoSize = True
        Me.Command3D1.ForeColor = System.Drawing.Color.Black
        Me.Command3D1.Location = New System.Drawing.Point(388, 354)
        Me.Command3D1.Margin = New System.Windows.Forms.Padding(4)
        Me.Command3D1.Name = "Command3D1"
        Me.Command3D1.Size = New System.Drawing.Size(291, 32)
        Me.Command3D1.TabIndex = 2
        Me.Command3D1.Text = "Launch Application"
        Me.Command3D1.UseVisualStyleBackColor = True
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 20
        Me.List1.Location = New System.Drawing.Point(122, 36)
        Me.List1.Margin = New System.Windows.Forms.Padding(4)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(250, 504)
        Me.List1.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(528, 310)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(151, 29)
        Me.Label9.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(389, 310)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 22)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Shareware Fee:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(528, 263)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 29)
        Me.Label7.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(389, 263)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Author:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(388, 128)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(291, 117)
        Me.Label2.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(386, 106)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 22)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Description:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(386, 10)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 22)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Filename:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(388, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(291, 58)
        Me.Label1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(120, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 22)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Program Category:"
        '
        'Button8
        '
        Me.Button8.AutoSize = True
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(6, 360)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(109, 30)
        Me.Button8.TabIndex = 20
        Me.Button8.Text = "Business"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.AutoSize = True
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(6, 396)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(109, 30)
        Me.Button9.TabIndex = 21
        Me.Button9.Text = "Communication"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(6, 432)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(109, 30)
        Me.Button10.TabIndex = 22
        Me.Button10.Text = "Productivity"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.AutoSize = True
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(6, 468)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(109, 30)
        Me.Button11.TabIndex = 23
        Me.Button11.Text = "Sounds"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.AutoSize = True
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(6, 504)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(109, 30)
        Me.Button12.TabIndex = 24
        Me.Button12.Text = "Utilities"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(686, 543)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.File1)
        Me.Controls.Add(Me.Command3D8)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Command3D1)
        Me.Controls.Add(Me.Command3D2)
        Me.Controls.Add(Me.Command3D3)
        Me.Controls.Add(Me.Command3D4)
        Me.Controls.Add(Me.Command3D5)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Command3D6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shareware Breakthrough!"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Command3D8 As Button
    Friend WithEvents Command3D6 As Button
    Friend WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents Picture1 As PictureBox
    Friend WithEvents Command3D5 As Button
    Friend WithEvents Command3D4 As Button
    Friend WithEvents Command3D3 As Button
    Friend WithEvents Command3D2 As Button
    Friend WithEvents Command3D1 As Button
    Friend WithEvents List1 As ListBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
End Class
