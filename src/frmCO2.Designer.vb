<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCO2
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
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCO2Sat = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPostCO2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPreCO2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtPostLI = New System.Windows.Forms.TextBox()
        Me.txtPostpH = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCalc1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPreCa = New System.Windows.Forms.TextBox()
        Me.txtPreConduct = New System.Windows.Forms.TextBox()
        Me.txtPreAlk = New System.Windows.Forms.TextBox()
        Me.txtPrepH = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCalc2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(259, 233)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(50, 23)
        Me.btnCopy.TabIndex = 88
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(228, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 52)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Note" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calculate the pre-stripping values to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to establish" & _
    " the feasible target" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "post-stripping CO2  range"
        '
        'TxtCO2Sat
        '
        Me.TxtCO2Sat.Location = New System.Drawing.Point(344, 114)
        Me.TxtCO2Sat.Name = "TxtCO2Sat"
        Me.TxtCO2Sat.Size = New System.Drawing.Size(55, 20)
        Me.TxtCO2Sat.TabIndex = 86
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(234, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "CO2 sat. conc. (mg/l)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(217, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 13)
        Me.Label11.TabIndex = 84
        Me.Label11.Text = "CO2 current conc. (mg/l)"
        '
        'txtPostCO2
        '
        Me.txtPostCO2.Location = New System.Drawing.Point(344, 140)
        Me.txtPostCO2.Name = "txtPostCO2"
        Me.txtPostCO2.Size = New System.Drawing.Size(55, 20)
        Me.txtPostCO2.TabIndex = 83
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(226, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 13)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Enter target CO2 (mg/l)"
        '
        'txtPreCO2
        '
        Me.txtPreCO2.Location = New System.Drawing.Point(344, 93)
        Me.txtPreCO2.Name = "txtPreCO2"
        Me.txtPreCO2.Size = New System.Drawing.Size(55, 20)
        Me.txtPreCO2.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(14, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 13)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Enter water parameter values:   "
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnOK.Location = New System.Drawing.Point(349, 233)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(50, 23)
        Me.btnOK.TabIndex = 79
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(156, 151)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(55, 20)
        Me.txtTemp.TabIndex = 78
        Me.txtTemp.Text = "10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Water temp. (deg C)"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTitle.Location = New System.Drawing.Point(125, 30)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(184, 13)
        Me.lblTitle.TabIndex = 76
        Me.lblTitle.Text = "CARBON DIOXIDE STRIPPING"
        '
        'txtPostLI
        '
        Me.txtPostLI.Location = New System.Drawing.Point(156, 228)
        Me.txtPostLI.Name = "txtPostLI"
        Me.txtPostLI.Size = New System.Drawing.Size(55, 20)
        Me.txtPostLI.TabIndex = 75
        '
        'txtPostpH
        '
        Me.txtPostpH.Location = New System.Drawing.Point(156, 208)
        Me.txtPostpH.Name = "txtPostpH"
        Me.txtPostpH.Size = New System.Drawing.Size(55, 20)
        Me.txtPostpH.TabIndex = 74
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(114, 211)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 13)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "pH"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(76, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Langelier Index"
        '
        'btnCalc1
        '
        Me.btnCalc1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCalc1.Location = New System.Drawing.Point(227, 65)
        Me.btnCalc1.Name = "btnCalc1"
        Me.btnCalc1.Size = New System.Drawing.Size(172, 22)
        Me.btnCalc1.TabIndex = 71
        Me.btnCalc1.Text = "Calculate pre-stripping values"
        Me.btnCalc1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Ca hardness (mg/l CaCO3)"
        '
        'txtPreCa
        '
        Me.txtPreCa.Location = New System.Drawing.Point(156, 111)
        Me.txtPreCa.Name = "txtPreCa"
        Me.txtPreCa.Size = New System.Drawing.Size(55, 20)
        Me.txtPreCa.TabIndex = 69
        Me.txtPreCa.Text = "220"
        '
        'txtPreConduct
        '
        Me.txtPreConduct.Location = New System.Drawing.Point(156, 131)
        Me.txtPreConduct.Name = "txtPreConduct"
        Me.txtPreConduct.Size = New System.Drawing.Size(55, 20)
        Me.txtPreConduct.TabIndex = 68
        Me.txtPreConduct.Text = "400"
        '
        'txtPreAlk
        '
        Me.txtPreAlk.Location = New System.Drawing.Point(156, 91)
        Me.txtPreAlk.Name = "txtPreAlk"
        Me.txtPreAlk.Size = New System.Drawing.Size(55, 20)
        Me.txtPreAlk.TabIndex = 67
        Me.txtPreAlk.Text = "200"
        '
        'txtPrepH
        '
        Me.txtPrepH.Location = New System.Drawing.Point(156, 71)
        Me.txtPrepH.Name = "txtPrepH"
        Me.txtPrepH.Size = New System.Drawing.Size(55, 20)
        Me.txtPrepH.TabIndex = 66
        Me.txtPrepH.Text = "7.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Conductivity (uS/cm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "pH"
        '
        'btnCalc2
        '
        Me.btnCalc2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCalc2.Location = New System.Drawing.Point(43, 180)
        Me.btnCalc2.Name = "btnCalc2"
        Me.btnCalc2.Size = New System.Drawing.Size(168, 22)
        Me.btnCalc2.TabIndex = 89
        Me.btnCalc2.Text = "Calculate stripped water values"
        Me.btnCalc2.UseVisualStyleBackColor = False
        '
        'frmCO2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 291)
        Me.Controls.Add(Me.btnCalc2)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtCO2Sat)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPostCO2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPreCO2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtTemp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtPostLI)
        Me.Controls.Add(Me.txtPostpH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCalc1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPreCa)
        Me.Controls.Add(Me.txtPreConduct)
        Me.Controls.Add(Me.txtPreAlk)
        Me.Controls.Add(Me.txtPrepH)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmCO2"
        Me.Text = "Carbon dioxide stripping"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCO2Sat As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPostCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPreCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtPostLI As System.Windows.Forms.TextBox
    Friend WithEvents txtPostpH As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCalc1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPreCa As System.Windows.Forms.TextBox
    Friend WithEvents txtPreConduct As System.Windows.Forms.TextBox
    Friend WithEvents txtPreAlk As System.Windows.Forms.TextBox
    Friend WithEvents txtPrepH As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnCalc2 As System.Windows.Forms.Button
End Class
