<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Soft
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
        Me.TxtPostAlk = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtPostpH = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbCaOH2 = New System.Windows.Forms.RadioButton()
        Me.RdbNaOH = New System.Windows.Forms.RadioButton()
        Me.txtPostCa = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Temp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAlkali = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPreCa = New System.Windows.Forms.TextBox()
        Me.PreConduct = New System.Windows.Forms.TextBox()
        Me.PreAlk = New System.Windows.Forms.TextBox()
        Me.PrepH = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.heading = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(59, 211)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 93
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'TxtPostAlk
        '
        Me.TxtPostAlk.Location = New System.Drawing.Point(345, 164)
        Me.TxtPostAlk.Name = "TxtPostAlk"
        Me.TxtPostAlk.Size = New System.Drawing.Size(55, 20)
        Me.TxtPostAlk.TabIndex = 92
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(221, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(123, 26)
        Me.Label15.TabIndex = 91
        Me.Label15.Text = "Softened water Alkalinity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     (mg/l CaCO3)"
        '
        'TxtPostpH
        '
        Me.TxtPostpH.Location = New System.Drawing.Point(345, 144)
        Me.TxtPostpH.Name = "TxtPostpH"
        Me.TxtPostpH.Size = New System.Drawing.Size(55, 20)
        Me.TxtPostpH.TabIndex = 90
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(248, 148)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 13)
        Me.Label14.TabIndex = 89
        Me.Label14.Text = "Softened water pH"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbCaOH2)
        Me.GroupBox1.Controls.Add(Me.RdbNaOH)
        Me.GroupBox1.Location = New System.Drawing.Point(232, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(115, 64)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select dosant alkali"
        '
        'rdbCaOH2
        '
        Me.rdbCaOH2.AutoSize = True
        Me.rdbCaOH2.Location = New System.Drawing.Point(7, 41)
        Me.rdbCaOH2.Name = "rdbCaOH2"
        Me.rdbCaOH2.Size = New System.Drawing.Size(66, 17)
        Me.rdbCaOH2.TabIndex = 1
        Me.rdbCaOH2.Text = "Ca(OH)2"
        Me.rdbCaOH2.UseVisualStyleBackColor = True
        '
        'RdbNaOH
        '
        Me.RdbNaOH.AutoSize = True
        Me.RdbNaOH.Checked = True
        Me.RdbNaOH.Location = New System.Drawing.Point(7, 20)
        Me.RdbNaOH.Name = "RdbNaOH"
        Me.RdbNaOH.Size = New System.Drawing.Size(55, 17)
        Me.RdbNaOH.TabIndex = 0
        Me.RdbNaOH.TabStop = True
        Me.RdbNaOH.Text = "NaOH"
        Me.RdbNaOH.UseVisualStyleBackColor = True
        '
        'txtPostCa
        '
        Me.txtPostCa.Location = New System.Drawing.Point(147, 176)
        Me.txtPostCa.Name = "txtPostCa"
        Me.txtPostCa.Size = New System.Drawing.Size(55, 20)
        Me.txtPostCa.TabIndex = 87
        Me.txtPostCa.Text = "100"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 13)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "Ca hardness (mg/l CaCO3)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(5, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(193, 13)
        Me.Label11.TabIndex = 85
        Me.Label11.Text = "Enter target softened water hardness:   "
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnOK.Location = New System.Drawing.Point(297, 211)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(50, 23)
        Me.btnOK.TabIndex = 84
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Temp
        '
        Me.Temp.Location = New System.Drawing.Point(147, 122)
        Me.Temp.Name = "Temp"
        Me.Temp.Size = New System.Drawing.Size(55, 20)
        Me.Temp.TabIndex = 83
        Me.Temp.Text = "10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "Water temp. (deg C)"
        '
        'txtAlkali
        '
        Me.txtAlkali.Location = New System.Drawing.Point(345, 124)
        Me.txtAlkali.Name = "txtAlkali"
        Me.txtAlkali.Size = New System.Drawing.Size(55, 20)
        Me.txtAlkali.TabIndex = 81
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(208, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 13)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = " Required alkali dose (mg/l)"
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCalc.Location = New System.Drawing.Point(173, 213)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(75, 23)
        Me.btnCalc.TabIndex = 79
        Me.btnCalc.Text = "Calculate"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Ca hardness (mg/l CaCO3)"
        '
        'txtPreCa
        '
        Me.txtPreCa.Location = New System.Drawing.Point(147, 82)
        Me.txtPreCa.Name = "txtPreCa"
        Me.txtPreCa.Size = New System.Drawing.Size(55, 20)
        Me.txtPreCa.TabIndex = 77
        Me.txtPreCa.Text = "220"
        '
        'PreConduct
        '
        Me.PreConduct.Location = New System.Drawing.Point(147, 102)
        Me.PreConduct.Name = "PreConduct"
        Me.PreConduct.Size = New System.Drawing.Size(55, 20)
        Me.PreConduct.TabIndex = 76
        Me.PreConduct.Text = "400"
        '
        'PreAlk
        '
        Me.PreAlk.Location = New System.Drawing.Point(147, 62)
        Me.PreAlk.Name = "PreAlk"
        Me.PreAlk.Size = New System.Drawing.Size(55, 20)
        Me.PreAlk.TabIndex = 75
        Me.PreAlk.Text = "200"
        '
        'PrepH
        '
        Me.PrepH.Location = New System.Drawing.Point(147, 42)
        Me.PrepH.Name = "PrepH"
        Me.PrepH.Size = New System.Drawing.Size(55, 20)
        Me.PrepH.TabIndex = 74
        Me.PrepH.Text = "7.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(38, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 73
        Me.Label7.Text = "Conductivity (uS/cm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(64, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "pH"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(5, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Enter hard water parameter values:   "
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTitle.Location = New System.Drawing.Point(15, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(239, 13)
        Me.lblTitle.TabIndex = 94
        Me.lblTitle.Text = "CALCIUM CARBONATE PRECIPITATION"
        '
        'heading
        '
        Me.heading.BackColor = System.Drawing.SystemColors.Control
        Me.heading.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.heading.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.heading.Location = New System.Drawing.Point(261, 105)
        Me.heading.Name = "heading"
        Me.heading.Size = New System.Drawing.Size(136, 13)
        Me.heading.TabIndex = 95
        '
        'Soft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 261)
        Me.Controls.Add(Me.heading)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.TxtPostAlk)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtPostpH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtPostCa)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Temp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtAlkali)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPreCa)
        Me.Controls.Add(Me.PreConduct)
        Me.Controls.Add(Me.PreAlk)
        Me.Controls.Add(Me.PrepH)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Soft"
        Me.Text = "Water softening"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents TxtPostAlk As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtPostpH As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCaOH2 As System.Windows.Forms.RadioButton
    Friend WithEvents RdbNaOH As System.Windows.Forms.RadioButton
    Friend WithEvents txtPostCa As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Temp As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAlkali As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPreCa As System.Windows.Forms.TextBox
    Friend WithEvents PreConduct As System.Windows.Forms.TextBox
    Friend WithEvents PreAlk As System.Windows.Forms.TextBox
    Friend WithEvents PrepH As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents heading As System.Windows.Forms.TextBox
End Class
