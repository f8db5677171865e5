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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMD = New System.Windows.Forms.TextBox()
        Me.txtOD = New System.Windows.Forms.TextBox()
        Me.txtNO = New System.Windows.Forms.TextBox()
        Me.txtOS = New System.Windows.Forms.TextBox()
        Me.txtRO = New System.Windows.Forms.TextBox()
        Me.txtQ = New System.Windows.Forms.TextBox()
        Me.rdbCOMB = New System.Windows.Forms.RadioButton()
        Me.btnCALC = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOQR = New System.Windows.Forms.TextBox()
        Me.txtHL = New System.Windows.Forms.TextBox()
        Me.txtMV = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnCLEAR = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.lblTYPE = New System.Windows.Forms.Label()
        Me.rdbDIV = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(74, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "INPUT DATA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Manifold dia. (mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(51, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Orifice dia. (mm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "No. of orifices"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Orifice spacing (m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Pipe wall roughness (mm)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Design flow (m^3/h)"
        '
        'txtMD
        '
        Me.txtMD.Location = New System.Drawing.Point(139, 55)
        Me.txtMD.Name = "txtMD"
        Me.txtMD.Size = New System.Drawing.Size(50, 20)
        Me.txtMD.TabIndex = 1
        '
        'txtOD
        '
        Me.txtOD.Location = New System.Drawing.Point(139, 81)
        Me.txtOD.Name = "txtOD"
        Me.txtOD.Size = New System.Drawing.Size(50, 20)
        Me.txtOD.TabIndex = 8
        '
        'txtNO
        '
        Me.txtNO.Location = New System.Drawing.Point(139, 107)
        Me.txtNO.Name = "txtNO"
        Me.txtNO.Size = New System.Drawing.Size(50, 20)
        Me.txtNO.TabIndex = 9
        '
        'txtOS
        '
        Me.txtOS.Location = New System.Drawing.Point(139, 133)
        Me.txtOS.Name = "txtOS"
        Me.txtOS.Size = New System.Drawing.Size(50, 20)
        Me.txtOS.TabIndex = 10
        '
        'txtRO
        '
        Me.txtRO.Location = New System.Drawing.Point(139, 159)
        Me.txtRO.Name = "txtRO"
        Me.txtRO.Size = New System.Drawing.Size(50, 20)
        Me.txtRO.TabIndex = 11
        '
        'txtQ
        '
        Me.txtQ.Location = New System.Drawing.Point(139, 185)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(50, 20)
        Me.txtQ.TabIndex = 12
        '
        'rdbCOMB
        '
        Me.rdbCOMB.AutoSize = True
        Me.rdbCOMB.Location = New System.Drawing.Point(293, 78)
        Me.rdbCOMB.Name = "rdbCOMB"
        Me.rdbCOMB.Size = New System.Drawing.Size(96, 17)
        Me.rdbCOMB.TabIndex = 1
        Me.rdbCOMB.Text = "Combining flow"
        Me.rdbCOMB.UseVisualStyleBackColor = True
        '
        'btnCALC
        '
        Me.btnCALC.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCALC.Location = New System.Drawing.Point(34, 227)
        Me.btnCALC.Name = "btnCALC"
        Me.btnCALC.Size = New System.Drawing.Size(75, 23)
        Me.btnCALC.TabIndex = 2
        Me.btnCALC.Text = "Calculate"
        Me.btnCALC.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(287, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "OUTPUT DATA"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(246, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Orifice discharge ratio*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(247, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Manifold head loss (m)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(245, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Manifold velocity (m/s)"
        '
        'txtOQR
        '
        Me.txtOQR.Location = New System.Drawing.Point(365, 138)
        Me.txtOQR.Name = "txtOQR"
        Me.txtOQR.Size = New System.Drawing.Size(50, 20)
        Me.txtOQR.TabIndex = 18
        '
        'txtHL
        '
        Me.txtHL.Location = New System.Drawing.Point(365, 163)
        Me.txtHL.Name = "txtHL"
        Me.txtHL.Size = New System.Drawing.Size(50, 20)
        Me.txtHL.TabIndex = 19
        '
        'txtMV
        '
        Me.txtMV.Location = New System.Drawing.Point(365, 188)
        Me.txtMV.Name = "txtMV"
        Me.txtMV.Size = New System.Drawing.Size(50, 20)
        Me.txtMV.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(108, 260)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(260, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "*Dead end port discharge / supply end port discharge"
        '
        'btnCLEAR
        '
        Me.btnCLEAR.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCLEAR.Location = New System.Drawing.Point(248, 227)
        Me.btnCLEAR.Name = "btnCLEAR"
        Me.btnCLEAR.Size = New System.Drawing.Size(75, 23)
        Me.btnCLEAR.TabIndex = 23
        Me.btnCLEAR.Text = "Clear"
        Me.btnCLEAR.UseVisualStyleBackColor = False
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(139, 227)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 24
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'lblTYPE
        '
        Me.lblTYPE.AutoSize = True
        Me.lblTYPE.Location = New System.Drawing.Point(246, 110)
        Me.lblTYPE.Name = "lblTYPE"
        Me.lblTYPE.Size = New System.Drawing.Size(0, 13)
        Me.lblTYPE.TabIndex = 25
        '
        'rdbDIV
        '
        Me.rdbDIV.AutoSize = True
        Me.rdbDIV.Checked = True
        Me.rdbDIV.Location = New System.Drawing.Point(293, 55)
        Me.rdbDIV.Name = "rdbDIV"
        Me.rdbDIV.Size = New System.Drawing.Size(85, 17)
        Me.rdbDIV.TabIndex = 0
        Me.rdbDIV.TabStop = True
        Me.rdbDIV.Text = "Dividing flow"
        Me.rdbDIV.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(290, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Manifold selection"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(83, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(306, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Analysis relates to submerged pipes with equally spaced orifices"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(125, 288)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(198, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Copyright © Selrifen Research Limited"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnOK.Location = New System.Drawing.Point(349, 227)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 29
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 313)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.rdbDIV)
        Me.Controls.Add(Me.rdbCOMB)
        Me.Controls.Add(Me.lblTYPE)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnCLEAR)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtMV)
        Me.Controls.Add(Me.txtHL)
        Me.Controls.Add(Me.txtOQR)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnCALC)
        Me.Controls.Add(Me.txtQ)
        Me.Controls.Add(Me.txtRO)
        Me.Controls.Add(Me.txtOS)
        Me.Controls.Add(Me.txtNO)
        Me.Controls.Add(Me.txtOD)
        Me.Controls.Add(Me.txtMD)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Manifold Design"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMD As System.Windows.Forms.TextBox
    Friend WithEvents txtOD As System.Windows.Forms.TextBox
    Friend WithEvents txtNO As System.Windows.Forms.TextBox
    Friend WithEvents txtOS As System.Windows.Forms.TextBox
    Friend WithEvents txtRO As System.Windows.Forms.TextBox
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents rdbCOMB As System.Windows.Forms.RadioButton
    Friend WithEvents btnCALC As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOQR As System.Windows.Forms.TextBox
    Friend WithEvents txtHL As System.Windows.Forms.TextBox
    Friend WithEvents txtMV As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnCLEAR As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents lblTYPE As System.Windows.Forms.Label
    Friend WithEvents rdbDIV As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
