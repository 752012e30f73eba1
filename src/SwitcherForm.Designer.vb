<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SwitcherForm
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
        Me.btnSwitch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFullZipFileName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTargetDeployToDirectory = New System.Windows.Forms.TextBox()
        Me.txtTargetProgramFullFileName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTargetChangeFrom = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTargetChangeTo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSwitch
        '
        Me.btnSwitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwitch.Location = New System.Drawing.Point(30, 12)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(414, 58)
        Me.btnSwitch.TabIndex = 0
        Me.btnSwitch.Text = "Switch!"
        Me.btnSwitch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Full Zip File Name"
        '
        'txtFullZipFileName
        '
        Me.txtFullZipFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullZipFileName.Location = New System.Drawing.Point(27, 113)
        Me.txtFullZipFileName.Name = "txtFullZipFileName"
        Me.txtFullZipFileName.Size = New System.Drawing.Size(416, 20)
        Me.txtFullZipFileName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Target Deploy To Directory"
        '
        'txtTargetDeployToDirectory
        '
        Me.txtTargetDeployToDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTargetDeployToDirectory.Location = New System.Drawing.Point(27, 152)
        Me.txtTargetDeployToDirectory.Name = "txtTargetDeployToDirectory"
        Me.txtTargetDeployToDirectory.Size = New System.Drawing.Size(416, 20)
        Me.txtTargetDeployToDirectory.TabIndex = 2
        '
        'txtTargetProgramFullFileName
        '
        Me.txtTargetProgramFullFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTargetProgramFullFileName.Location = New System.Drawing.Point(27, 191)
        Me.txtTargetProgramFullFileName.Name = "txtTargetProgramFullFileName"
        Me.txtTargetProgramFullFileName.Size = New System.Drawing.Size(416, 20)
        Me.txtTargetProgramFullFileName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Target Program Full File Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Switch"
        '
        'txtTargetChangeFrom
        '
        Me.txtTargetChangeFrom.Location = New System.Drawing.Point(71, 223)
        Me.txtTargetChangeFrom.Name = "txtTargetChangeFrom"
        Me.txtTargetChangeFrom.Size = New System.Drawing.Size(70, 20)
        Me.txtTargetChangeFrom.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(147, 226)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "-->"
        '
        'txtTargetChangeTo
        '
        Me.txtTargetChangeTo.Location = New System.Drawing.Point(173, 223)
        Me.txtTargetChangeTo.Name = "txtTargetChangeTo"
        Me.txtTargetChangeTo.Size = New System.Drawing.Size(76, 20)
        Me.txtTargetChangeTo.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(312, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Version 2019.3 Build 0000"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(302, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Smart-Acc Program Switcher"
        '
        'SwitcherForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 276)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTargetChangeTo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTargetChangeFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTargetProgramFullFileName)
        Me.Controls.Add(Me.txtTargetDeployToDirectory)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFullZipFileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSwitch)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SwitcherForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Smart-Acc Program Switcher x86<-->x64"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSwitch As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFullZipFileName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTargetDeployToDirectory As TextBox
    Friend WithEvents txtTargetProgramFullFileName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtTargetChangeFrom As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTargetChangeTo As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
End Class
