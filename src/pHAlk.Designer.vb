<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pHAlk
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Chemical = New System.Windows.Forms.GroupBox
        Me.rdbCl2 = New System.Windows.Forms.RadioButton
        Me.rdbCaOH2 = New System.Windows.Forms.RadioButton
        Me.rdbNaHCO3 = New System.Windows.Forms.RadioButton
        Me.rdbNA2CO3 = New System.Windows.Forms.RadioButton
        Me.rdbNaOH = New System.Windows.Forms.RadioButton
        Me.rdbH2SO4 = New System.Windows.Forms.RadioButton
        Me.rdbFe = New System.Windows.Forms.RadioButton
        Me.rdbAL = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.PostCO2 = New System.Windows.Forms.TextBox
        Me.PostAlk = New System.Windows.Forms.TextBox
        Me.PostpH = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblPostDose = New System.Windows.Forms.Label
        Me.Calc1 = New System.Windows.Forms.Button
        Me.Temp = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PreConduct = New System.Windows.Forms.TextBox
        Me.PreAlk = New System.Windows.Forms.TextBox
        Me.PrepH = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Dose = New System.Windows.Forms.TextBox
        Me.Chemical.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(261, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Copies data to clipboard"
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(290, 215)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 49
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button1.Location = New System.Drawing.Point(290, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Chemical
        '
        Me.Chemical.Controls.Add(Me.rdbCl2)
        Me.Chemical.Controls.Add(Me.rdbCaOH2)
        Me.Chemical.Controls.Add(Me.rdbNaHCO3)
        Me.Chemical.Controls.Add(Me.rdbNA2CO3)
        Me.Chemical.Controls.Add(Me.rdbNaOH)
        Me.Chemical.Controls.Add(Me.rdbH2SO4)
        Me.Chemical.Controls.Add(Me.rdbFe)
        Me.Chemical.Controls.Add(Me.rdbAL)
        Me.Chemical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chemical.Location = New System.Drawing.Point(29, 62)
        Me.Chemical.Name = "Chemical"
        Me.Chemical.Size = New System.Drawing.Size(101, 147)
        Me.Chemical.TabIndex = 47
        Me.Chemical.TabStop = False
        Me.Chemical.Text = "Dosed Chemical"
        '
        'rdbCl2
        '
        Me.rdbCl2.AutoSize = True
        Me.rdbCl2.Location = New System.Drawing.Point(10, 126)
        Me.rdbCl2.Name = "rdbCl2"
        Me.rdbCl2.Size = New System.Drawing.Size(63, 17)
        Me.rdbCl2.TabIndex = 27
        Me.rdbCl2.TabStop = True
        Me.rdbCl2.Text = "Chlorine"
        Me.rdbCl2.UseVisualStyleBackColor = True
        '
        'rdbCaOH2
        '
        Me.rdbCaOH2.AutoSize = True
        Me.rdbCaOH2.Location = New System.Drawing.Point(10, 110)
        Me.rdbCaOH2.Name = "rdbCaOH2"
        Me.rdbCaOH2.Size = New System.Drawing.Size(66, 17)
        Me.rdbCaOH2.TabIndex = 6
        Me.rdbCaOH2.Text = "Ca(OH)2"
        Me.rdbCaOH2.UseVisualStyleBackColor = True
        '
        'rdbNaHCO3
        '
        Me.rdbNaHCO3.AutoSize = True
        Me.rdbNaHCO3.Location = New System.Drawing.Point(10, 94)
        Me.rdbNaHCO3.Name = "rdbNaHCO3"
        Me.rdbNaHCO3.Size = New System.Drawing.Size(68, 17)
        Me.rdbNaHCO3.TabIndex = 5
        Me.rdbNaHCO3.Text = "NaHCO3"
        Me.rdbNaHCO3.UseVisualStyleBackColor = True
        '
        'rdbNA2CO3
        '
        Me.rdbNA2CO3.AutoSize = True
        Me.rdbNA2CO3.Location = New System.Drawing.Point(10, 78)
        Me.rdbNA2CO3.Name = "rdbNA2CO3"
        Me.rdbNA2CO3.Size = New System.Drawing.Size(66, 17)
        Me.rdbNA2CO3.TabIndex = 4
        Me.rdbNA2CO3.Text = "Na2CO3"
        Me.rdbNA2CO3.UseVisualStyleBackColor = True
        '
        'rdbNaOH
        '
        Me.rdbNaOH.AutoSize = True
        Me.rdbNaOH.Location = New System.Drawing.Point(10, 62)
        Me.rdbNaOH.Name = "rdbNaOH"
        Me.rdbNaOH.Size = New System.Drawing.Size(55, 17)
        Me.rdbNaOH.TabIndex = 3
        Me.rdbNaOH.Text = "NaOH"
        Me.rdbNaOH.UseVisualStyleBackColor = True
        '
        'rdbH2SO4
        '
        Me.rdbH2SO4.AutoSize = True
        Me.rdbH2SO4.Location = New System.Drawing.Point(10, 47)
        Me.rdbH2SO4.Name = "rdbH2SO4"
        Me.rdbH2SO4.Size = New System.Drawing.Size(60, 17)
        Me.rdbH2SO4.TabIndex = 2
        Me.rdbH2SO4.Text = "H2SO4"
        Me.rdbH2SO4.UseVisualStyleBackColor = True
        '
        'rdbFe
        '
        Me.rdbFe.AutoSize = True
        Me.rdbFe.Location = New System.Drawing.Point(10, 31)
        Me.rdbFe.Name = "rdbFe"
        Me.rdbFe.Size = New System.Drawing.Size(49, 17)
        Me.rdbFe.TabIndex = 1
        Me.rdbFe.Text = "Fe3+"
        Me.rdbFe.UseVisualStyleBackColor = True
        '
        'rdbAL
        '
        Me.rdbAL.AutoSize = True
        Me.rdbAL.Checked = True
        Me.rdbAL.Location = New System.Drawing.Point(10, 15)
        Me.rdbAL.Name = "rdbAL"
        Me.rdbAL.Size = New System.Drawing.Size(46, 17)
        Me.rdbAL.TabIndex = 0
        Me.rdbAL.TabStop = True
        Me.rdbAL.Text = "Al3+"
        Me.rdbAL.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(36, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(338, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "IMPACT OF CHEMICAL DOSING ON pH AND ALKALINITY"
        '
        'PostCO2
        '
        Me.PostCO2.Location = New System.Drawing.Point(196, 305)
        Me.PostCO2.Name = "PostCO2"
        Me.PostCO2.Size = New System.Drawing.Size(74, 20)
        Me.PostCO2.TabIndex = 45
        '
        'PostAlk
        '
        Me.PostAlk.Location = New System.Drawing.Point(196, 283)
        Me.PostAlk.Name = "PostAlk"
        Me.PostAlk.Size = New System.Drawing.Size(74, 20)
        Me.PostAlk.TabIndex = 44
        '
        'PostpH
        '
        Me.PostpH.Location = New System.Drawing.Point(196, 261)
        Me.PostpH.Name = "PostpH"
        Me.PostpH.Size = New System.Drawing.Size(74, 20)
        Me.PostpH.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(101, 308)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Free CO2 (mg/l)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(61, 286)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 13)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(125, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "pH"
        '
        'lblPostDose
        '
        Me.lblPostDose.AutoSize = True
        Me.lblPostDose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPostDose.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPostDose.Location = New System.Drawing.Point(85, 242)
        Me.lblPostDose.Name = "lblPostDose"
        Me.lblPostDose.Size = New System.Drawing.Size(157, 13)
        Me.lblPostDose.TabIndex = 39
        Me.lblPostDose.Text = "Post-dose water characteristics "
        '
        'Calc1
        '
        Me.Calc1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Calc1.FlatAppearance.BorderSize = 2
        Me.Calc1.Location = New System.Drawing.Point(85, 215)
        Me.Calc1.Name = "Calc1"
        Me.Calc1.Size = New System.Drawing.Size(145, 23)
        Me.Calc1.TabIndex = 38
        Me.Calc1.Text = "Calculate post-dose values"
        Me.Calc1.UseVisualStyleBackColor = False
        '
        'Temp
        '
        Me.Temp.Location = New System.Drawing.Point(264, 78)
        Me.Temp.Name = "Temp"
        Me.Temp.Size = New System.Drawing.Size(55, 20)
        Me.Temp.TabIndex = 37
        Me.Temp.Text = "10.0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(238, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Water temp (degC)"
        '
        'PreConduct
        '
        Me.PreConduct.Location = New System.Drawing.Point(290, 171)
        Me.PreConduct.Name = "PreConduct"
        Me.PreConduct.Size = New System.Drawing.Size(55, 20)
        Me.PreConduct.TabIndex = 35
        Me.PreConduct.Text = "400"
        '
        'PreAlk
        '
        Me.PreAlk.Location = New System.Drawing.Point(290, 149)
        Me.PreAlk.Name = "PreAlk"
        Me.PreAlk.Size = New System.Drawing.Size(55, 20)
        Me.PreAlk.TabIndex = 34
        Me.PreAlk.Text = "200"
        '
        'PrepH
        '
        Me.PrepH.Location = New System.Drawing.Point(290, 127)
        Me.PrepH.Name = "PrepH"
        Me.PrepH.Size = New System.Drawing.Size(55, 20)
        Me.PrepH.TabIndex = 33
        Me.PrepH.Text = "7.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(170, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Conductivity (uS/cm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(158, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(207, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "pH"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(158, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Pre-dose water characteristics "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(150, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Dose (mg/l)"
        '
        'Dose
        '
        Me.Dose.Location = New System.Drawing.Point(161, 78)
        Me.Dose.Name = "Dose"
        Me.Dose.Size = New System.Drawing.Size(55, 20)
        Me.Dose.TabIndex = 27
        Me.Dose.Text = "5.00"
        '
        'pHAlk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 361)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Chemical)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PostCO2)
        Me.Controls.Add(Me.PostAlk)
        Me.Controls.Add(Me.PostpH)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblPostDose)
        Me.Controls.Add(Me.Calc1)
        Me.Controls.Add(Me.Temp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PreConduct)
        Me.Controls.Add(Me.PreAlk)
        Me.Controls.Add(Me.PrepH)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Dose)
        Me.Name = "pHAlk"
        Me.Text = "Chemical dosing"
        Me.Chemical.ResumeLayout(False)
        Me.Chemical.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Chemical As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCl2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCaOH2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNaHCO3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNA2CO3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNaOH As System.Windows.Forms.RadioButton
    Friend WithEvents rdbH2SO4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbFe As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAL As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PostCO2 As System.Windows.Forms.TextBox
    Friend WithEvents PostAlk As System.Windows.Forms.TextBox
    Friend WithEvents PostpH As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblPostDose As System.Windows.Forms.Label
    Friend WithEvents Calc1 As System.Windows.Forms.Button
    Friend WithEvents Temp As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PreConduct As System.Windows.Forms.TextBox
    Friend WithEvents PreAlk As System.Windows.Forms.TextBox
    Friend WithEvents PrepH As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dose As System.Windows.Forms.TextBox
End Class
