<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MLBox1 = New System.Windows.Forms.ListBox()
        Me.mname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.msize = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mplay = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.maship = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.masta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mneb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mlag = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mtype = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mauth = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EMDate = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EMNShips = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MDesc = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ReadmeBox = New System.Windows.Forms.RichTextBox()
        Me.ControlsPic = New System.Windows.Forms.PictureBox()
        Me.MultiBox = New System.Windows.Forms.RichTextBox()
        Me.HelpBox = New System.Windows.Forms.RichTextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.MLBox1)
        Me.TabPage1.Controls.Add(Me.mname)
        Me.TabPage1.Controls.Add(Me.msize)
        Me.TabPage1.Controls.Add(Me.mplay)
        Me.TabPage1.Controls.Add(Me.maship)
        Me.TabPage1.Controls.Add(Me.masta)
        Me.TabPage1.Controls.Add(Me.mneb)
        Me.TabPage1.Controls.Add(Me.mlag)
        Me.TabPage1.Controls.Add(Me.mtype)
        Me.TabPage1.Controls.Add(Me.mauth)
        Me.TabPage1.Controls.Add(Me.EMDate)
        Me.TabPage1.Controls.Add(Me.EMNShips)
        Me.TabPage1.Controls.Add(Me.MDesc)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Map Database"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ReadmeBox)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "UU Readmes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ControlsPic)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "UU Controls"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.MultiBox)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Multiplayer Help"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.HelpBox)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "UUTool Help"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'MLBox1
        '
        Me.MLBox1.Location = New System.Drawing.Point(6, 6)
        Me.MLBox1.Name = "MLBox1"
        Me.MLBox1.Size = New System.Drawing.Size(200, 394)
        Me.MLBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(216, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Name"
        '
        'mname
        '
        Me.mname.Location = New System.Drawing.Point(300, 8)
        Me.mname.Name = "mname"
        Me.mname.ReadOnly = True
        Me.mname.Size = New System.Drawing.Size(360, 20)
        Me.mname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Size"
        '
        'msize
        '
        Me.msize.Location = New System.Drawing.Point(300, 36)
        Me.msize.Name = "msize"
        Me.msize.ReadOnly = True
        Me.msize.Size = New System.Drawing.Size(360, 20)
        Me.msize.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(216, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Players"
        '
        'mplay
        '
        Me.mplay.Location = New System.Drawing.Point(300, 64)
        Me.mplay.Name = "mplay"
        Me.mplay.ReadOnly = True
        Me.mplay.Size = New System.Drawing.Size(360, 20)
        Me.mplay.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(216, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "AI Ships"
        '
        'maship
        '
        Me.maship.Location = New System.Drawing.Point(300, 92)
        Me.maship.Name = "maship"
        Me.maship.ReadOnly = True
        Me.maship.Size = New System.Drawing.Size(360, 20)
        Me.maship.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(216, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Stations"
        '
        'masta
        '
        Me.masta.Location = New System.Drawing.Point(300, 120)
        Me.masta.Name = "masta"
        Me.masta.ReadOnly = True
        Me.masta.Size = New System.Drawing.Size(360, 20)
        Me.masta.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(216, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Nebulas"
        '
        'mneb
        '
        Me.mneb.Location = New System.Drawing.Point(300, 148)
        Me.mneb.Name = "mneb"
        Me.mneb.ReadOnly = True
        Me.mneb.Size = New System.Drawing.Size(360, 20)
        Me.mneb.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(216, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Lag"
        '
        'mlag
        '
        Me.mlag.Location = New System.Drawing.Point(300, 176)
        Me.mlag.Name = "mlag"
        Me.mlag.ReadOnly = True
        Me.mlag.Size = New System.Drawing.Size(360, 20)
        Me.mlag.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(216, 207)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Map Type"
        '
        'mtype
        '
        Me.mtype.Location = New System.Drawing.Point(300, 204)
        Me.mtype.Name = "mtype"
        Me.mtype.ReadOnly = True
        Me.mtype.Size = New System.Drawing.Size(360, 20)
        Me.mtype.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(216, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Author"
        '
        'mauth
        '
        Me.mauth.Location = New System.Drawing.Point(300, 232)
        Me.mauth.Name = "mauth"
        Me.mauth.ReadOnly = True
        Me.mauth.Size = New System.Drawing.Size(360, 20)
        Me.mauth.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(216, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Date"
        '
        'EMDate
        '
        Me.EMDate.Location = New System.Drawing.Point(300, 260)
        Me.EMDate.Name = "EMDate"
        Me.EMDate.ReadOnly = True
        Me.EMDate.Size = New System.Drawing.Size(360, 20)
        Me.EMDate.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(216, 291)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Ships"
        '
        'EMNShips
        '
        Me.EMNShips.Location = New System.Drawing.Point(300, 288)
        Me.EMNShips.Name = "EMNShips"
        Me.EMNShips.ReadOnly = True
        Me.EMNShips.Size = New System.Drawing.Size(360, 20)
        Me.EMNShips.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(216, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Description"
        '
        'MDesc
        '
        Me.MDesc.Location = New System.Drawing.Point(300, 316)
        Me.MDesc.Multiline = True
        Me.MDesc.Name = "MDesc"
        Me.MDesc.ReadOnly = True
        Me.MDesc.Size = New System.Drawing.Size(360, 70)
        Me.MDesc.TabIndex = 12
        '
        'ReadmeBox
        '
        Me.ReadmeBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadmeBox.Name = "ReadmeBox"
        Me.ReadmeBox.ReadOnly = True
        Me.ReadmeBox.Text = Global.UUTool30.My.Resources.Resources.Readme
        '
        'MultiBox
        '
        Me.MultiBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiBox.Name = "MultiBox"
        Me.MultiBox.ReadOnly = True
        Me.MultiBox.Text = Global.UUTool30.My.Resources.Resources.Multihelp
        '
        'HelpBox
        '
        Me.HelpBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpBox.Name = "HelpBox"
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Text = Global.UUTool30.My.Resources.Resources.Helpfile
        '
        'ControlsPic
        '
        Me.ControlsPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ControlsPic.Image = Global.UUTool30.My.Resources.Resources.controls
        Me.ControlsPic.Name = "ControlsPic"
        Me.ControlsPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 432)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Help"
        Me.Text = "UUTools Help"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend TabControl1 As System.Windows.Forms.TabControl
    Friend TabPage1 As System.Windows.Forms.TabPage
    Friend TabPage2 As System.Windows.Forms.TabPage
    Friend TabPage3 As System.Windows.Forms.TabPage
    Friend TabPage4 As System.Windows.Forms.TabPage
    Friend TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents MLBox1 As System.Windows.Forms.ListBox
    Friend mname As System.Windows.Forms.TextBox
    Friend Label1 As System.Windows.Forms.Label
    Friend msize As System.Windows.Forms.TextBox
    Friend Label2 As System.Windows.Forms.Label
    Friend mplay As System.Windows.Forms.TextBox
    Friend Label3 As System.Windows.Forms.Label
    Friend maship As System.Windows.Forms.TextBox
    Friend Label4 As System.Windows.Forms.Label
    Friend masta As System.Windows.Forms.TextBox
    Friend Label5 As System.Windows.Forms.Label
    Friend mneb As System.Windows.Forms.TextBox
    Friend Label6 As System.Windows.Forms.Label
    Friend mlag As System.Windows.Forms.TextBox
    Friend Label7 As System.Windows.Forms.Label
    Friend mtype As System.Windows.Forms.TextBox
    Friend Label8 As System.Windows.Forms.Label
    Friend mauth As System.Windows.Forms.TextBox
    Friend Label9 As System.Windows.Forms.Label
    Friend EMDate As System.Windows.Forms.TextBox
    Friend Label10 As System.Windows.Forms.Label
    Friend EMNShips As System.Windows.Forms.TextBox
    Friend Label11 As System.Windows.Forms.Label
    Friend MDesc As System.Windows.Forms.TextBox
    Friend Label12 As System.Windows.Forms.Label
    Friend ReadmeBox As System.Windows.Forms.RichTextBox
    Friend ControlsPic As System.Windows.Forms.PictureBox
    Friend MultiBox As System.Windows.Forms.RichTextBox
    Friend HelpBox As System.Windows.Forms.RichTextBox
End Class
