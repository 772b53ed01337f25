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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.file = New System.Windows.Forms.Panel()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.savedpb = New System.Windows.Forms.PictureBox()
        Me.status = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.file.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.savedpb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'file
        '
        Me.file.BackColor = System.Drawing.Color.White
        Me.file.Controls.Add(Me.Button36)
        Me.file.Controls.Add(Me.Button19)
        Me.file.Controls.Add(Me.Button20)
        Me.file.Controls.Add(Me.Button1)
        Me.file.Controls.Add(Me.Button18)
        Me.file.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.file.Location = New System.Drawing.Point(0, 380)
        Me.file.Name = "file"
        Me.file.Size = New System.Drawing.Size(584, 67)
        Me.file.TabIndex = 85
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.White
        Me.Button36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button36.ForeColor = System.Drawing.Color.Gray
        Me.Button36.Image = My.Resources.Resources.printers
        Me.Button36.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button36.Location = New System.Drawing.Point(298, 0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(130, 67)
        Me.Button36.TabIndex = 103
        Me.Button36.Text = "PRINT NOW"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button19.ForeColor = System.Drawing.Color.Gray
        Me.Button19.Image = My.Resources.Resources.saves3
        Me.Button19.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button19.Location = New System.Drawing.Point(204, 0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(94, 67)
        Me.Button19.TabIndex = 102
        Me.Button19.Text = "SAVE AS"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button20.ForeColor = System.Drawing.Color.Gray
        Me.Button20.Image = My.Resources.Resources.saves3
        Me.Button20.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button20.Location = New System.Drawing.Point(133, 0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(71, 67)
        Me.Button20.TabIndex = 101
        Me.Button20.Text = "SAVE"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Image = My.Resources.Resources.opens
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(63, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 67)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "OPEN"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Segoe UI Light", 13.75!)
        Me.Button18.ForeColor = System.Drawing.Color.Gray
        Me.Button18.Image = My.Resources.Resources.news
        Me.Button18.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.Location = New System.Drawing.Point(0, 0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(63, 67)
        Me.Button18.TabIndex = 98
        Me.Button18.Text = "NEW"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(584, 2)
        Me.Panel8.TabIndex = 100
        Me.Panel8.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 378)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 2)
        Me.Panel1.TabIndex = 104
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.txt"
        '
        'Timer5
        '
        '
        'SaveFileDialog1
        '
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI Light", 13.0!)
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 55)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(584, 148)
        Me.RichTextBox1.TabIndex = 105
        Me.RichTextBox1.Text = "Write the text here."
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.NewToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(103, 114)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI Light", 28.75!)
        Me.RichTextBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 2)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(584, 53)
        Me.RichTextBox2.TabIndex = 106
        Me.RichTextBox2.Text = "Write the title here."
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(76, 260)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(402, 96)
        Me.RichTextBox3.TabIndex = 107
        Me.RichTextBox3.Text = ""
        Me.RichTextBox3.Visible = False
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Font = New System.Drawing.Font("Segoe UI Light", 12.25!)
        Me.RichTextBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RichTextBox4.Location = New System.Drawing.Point(197, 135)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(352, 48)
        Me.RichTextBox4.TabIndex = 108
        Me.RichTextBox4.Text = "Prnted by ZalneTix 1.2. By Selteto Software 2014."
        Me.RichTextBox4.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.Panel2)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 298)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(584, 80)
        Me.Panel10.TabIndex = 109
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 35)
        Me.Panel2.TabIndex = 101
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.Font = New System.Drawing.Font("Segoe UI Light", 15.75!)
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox5.Location = New System.Drawing.Point(138, 0)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(446, 28)
        Me.TextBox5.TabIndex = 97
        Me.TextBox5.Text = "Write here the text you want to find."
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.AliceBlue
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI Light", 15.0!)
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 35)
        Me.Button3.TabIndex = 99
        Me.Button3.Text = "Find Next"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.TextBox9)
        Me.Panel13.Controls.Add(Me.Button28)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel13.Location = New System.Drawing.Point(0, 45)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(584, 35)
        Me.Panel13.TabIndex = 102
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Font = New System.Drawing.Font("Segoe UI Light", 15.75!)
        Me.TextBox9.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox9.Location = New System.Drawing.Point(138, 0)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(446, 28)
        Me.TextBox9.TabIndex = 98
        Me.TextBox9.Text = "Write here the text that you want to replace to."
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.White
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button28.Enabled = False
        Me.Button28.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.AliceBlue
        Me.Button28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Segoe UI Light", 15.0!)
        Me.Button28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button28.Image = CType(resources.GetObject("Button28.Image"), System.Drawing.Image)
        Me.Button28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button28.Location = New System.Drawing.Point(0, 0)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(138, 35)
        Me.Button28.TabIndex = 100
        Me.Button28.Text = "Replace"
        Me.Button28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.Controls.Add(Me.savedpb)
        Me.Panel17.Controls.Add(Me.status)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel17.Location = New System.Drawing.Point(0, 203)
        Me.Panel17.MinimumSize = New System.Drawing.Size(584, 62)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(584, 95)
        Me.Panel17.TabIndex = 113
        '
        'savedpb
        '
        Me.savedpb.Dock = System.Windows.Forms.DockStyle.Right
        Me.savedpb.Image = CType(resources.GetObject("savedpb.Image"), System.Drawing.Image)
        Me.savedpb.Location = New System.Drawing.Point(509, 0)
        Me.savedpb.Name = "savedpb"
        Me.savedpb.Size = New System.Drawing.Size(75, 95)
        Me.savedpb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.savedpb.TabIndex = 1
        Me.savedpb.TabStop = False
        Me.savedpb.Visible = False
        '
        'status
        '
        Me.status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.status.Font = New System.Drawing.Font("Segoe UI Light", 15.25!)
        Me.status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.status.Location = New System.Drawing.Point(0, 0)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(584, 95)
        Me.status.TabIndex = 0
        Me.status.Text = "Welcome to ZalneTix!"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 201)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(584, 2)
        Me.Panel3.TabIndex = 114
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 447)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.RichTextBox4)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.file)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 485)
        Me.Name = "Form1"
        Me.Text = "ZalneTix"
        Me.file.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        CType(Me.savedpb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents file As System.Windows.Forms.Panel
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents savedpb As System.Windows.Forms.PictureBox
    Friend WithEvents status As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

End Class
