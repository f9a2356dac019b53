<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lindex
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Temp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lime = New System.Windows.Forms.TextBox()
        Me.NaOH = New System.Windows.Forms.TextBox()
        Me.LanInd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PreCa = New System.Windows.Forms.TextBox()
        Me.PreConduct = New System.Windows.Forms.TextBox()
        Me.PreAlk = New System.Windows.Forms.TextBox()
        Me.PrepH = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(227, 183)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 53
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnOK.Location = New System.Drawing.Point(252, 108)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(50, 23)
        Me.btnOK.TabIndex = 52
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Temp
        '
        Me.Temp.Location = New System.Drawing.Point(182, 148)
        Me.Temp.Name = "Temp"
        Me.Temp.Size = New System.Drawing.Size(55, 20)
        Me.Temp.TabIndex = 51
        Me.Temp.Text = "10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(77, 151)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Water temp. (deg C)"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTitle.Location = New System.Drawing.Point(99, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(180, 26)
        Me.lblTitle.TabIndex = 49
        Me.lblTitle.Text = "LANGELIER INDEX CALCULATION" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       + Stabilising alkali dose"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 238)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Stabilising Ca(OH)2 dose  (mg/l )"
        '
        'Lime
        '
        Me.Lime.Location = New System.Drawing.Point(208, 235)
        Me.Lime.Name = "Lime"
        Me.Lime.Size = New System.Drawing.Size(55, 20)
        Me.Lime.TabIndex = 47
        '
        'NaOH
        '
        Me.NaOH.Location = New System.Drawing.Point(208, 255)
        Me.NaOH.Name = "NaOH"
        Me.NaOH.Size = New System.Drawing.Size(55, 20)
        Me.NaOH.TabIndex = 46
        '
        'LanInd
        '
        Me.LanInd.Location = New System.Drawing.Point(208, 215)
        Me.LanInd.Name = "LanInd"
        Me.LanInd.Size = New System.Drawing.Size(55, 20)
        Me.LanInd.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(63, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Stabilising NaOH dose (mg/l)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(123, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Langelier Index"
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCalc.Location = New System.Drawing.Point(132, 183)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(75, 23)
        Me.btnCalc.TabIndex = 42
        Me.btnCalc.Text = "Calculate"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Ca hardness (mg/l CaCO3)"
        '
        'PreCa
        '
        Me.PreCa.Location = New System.Drawing.Point(182, 108)
        Me.PreCa.Name = "PreCa"
        Me.PreCa.Size = New System.Drawing.Size(55, 20)
        Me.PreCa.TabIndex = 40
        Me.PreCa.Text = "220"
        '
        'PreConduct
        '
        Me.PreConduct.Location = New System.Drawing.Point(182, 128)
        Me.PreConduct.Name = "PreConduct"
        Me.PreConduct.Size = New System.Drawing.Size(55, 20)
        Me.PreConduct.TabIndex = 39
        Me.PreConduct.Text = "400"
        '
        'PreAlk
        '
        Me.PreAlk.Location = New System.Drawing.Point(182, 88)
        Me.PreAlk.Name = "PreAlk"
        Me.PreAlk.Size = New System.Drawing.Size(55, 20)
        Me.PreAlk.TabIndex = 38
        Me.PreAlk.Text = "200"
        '
        'PrepH
        '
        Me.PrepH.Location = New System.Drawing.Point(182, 68)
        Me.PrepH.Name = "PrepH"
        Me.PrepH.Size = New System.Drawing.Size(55, 20)
        Me.PrepH.TabIndex = 37
        Me.PrepH.Text = "7.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Conductivity (uS/cm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(50, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(99, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "pH"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(50, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Enter water parameter values:   "
        '
        'Lindex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 295)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Temp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lime)
        Me.Controls.Add(Me.NaOH)
        Me.Controls.Add(Me.LanInd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PreCa)
        Me.Controls.Add(Me.PreConduct)
        Me.Controls.Add(Me.PreAlk)
        Me.Controls.Add(Me.PrepH)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Lindex"
        Me.Text = "Water stabilisation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Temp As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lime As System.Windows.Forms.TextBox
    Friend WithEvents NaOH As System.Windows.Forms.TextBox
    Friend WithEvents LanInd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PreCa As System.Windows.Forms.TextBox
    Friend WithEvents PreConduct As System.Windows.Forms.TextBox
    Friend WithEvents PreAlk As System.Windows.Forms.TextBox
    Friend WithEvents PrepH As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
