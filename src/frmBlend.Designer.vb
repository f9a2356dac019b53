<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlend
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txtli = New System.Windows.Forms.TextBox()
        Me.TxtBR = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnCalcBW = New System.Windows.Forms.Button()
        Me.TxtTemp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtCa = New System.Windows.Forms.TextBox()
        Me.TxtConduct = New System.Windows.Forms.TextBox()
        Me.TxtAlk = New System.Windows.Forms.TextBox()
        Me.TxtpH = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtTempB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCaB = New System.Windows.Forms.TextBox()
        Me.TxtConductB = New System.Windows.Forms.TextBox()
        Me.TxtAlkB = New System.Windows.Forms.TextBox()
        Me.TxtpHB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTempA = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCaA = New System.Windows.Forms.TextBox()
        Me.txtConductA = New System.Windows.Forms.TextBox()
        Me.txtAlkA = New System.Windows.Forms.TextBox()
        Me.txtpHA = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCopy.Location = New System.Drawing.Point(289, 236)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 129
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(53, 274)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 13)
        Me.Label21.TabIndex = 128
        Me.Label21.Text = "Langelier Index"
        '
        'Txtli
        '
        Me.Txtli.Location = New System.Drawing.Point(138, 271)
        Me.Txtli.Name = "Txtli"
        Me.Txtli.Size = New System.Drawing.Size(55, 20)
        Me.Txtli.TabIndex = 127
        '
        'TxtBR
        '
        Me.TxtBR.Location = New System.Drawing.Point(335, 148)
        Me.TxtBR.Name = "TxtBR"
        Me.TxtBR.Size = New System.Drawing.Size(55, 20)
        Me.TxtBR.TabIndex = 126
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(231, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 26)
        Me.Label15.TabIndex = 125
        Me.Label15.Text = "Enter blend ratio:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   (Vol A/Vol B)"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button2.Location = New System.Drawing.Point(289, 268)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 124
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnCalcBW
        '
        Me.btnCalcBW.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnCalcBW.Location = New System.Drawing.Point(289, 204)
        Me.btnCalcBW.Name = "btnCalcBW"
        Me.btnCalcBW.Size = New System.Drawing.Size(75, 23)
        Me.btnCalcBW.TabIndex = 123
        Me.btnCalcBW.Text = "Calculate"
        Me.btnCalcBW.UseVisualStyleBackColor = False
        '
        'TxtTemp
        '
        Me.TxtTemp.Location = New System.Drawing.Point(138, 251)
        Me.TxtTemp.Name = "TxtTemp"
        Me.TxtTemp.Size = New System.Drawing.Size(55, 20)
        Me.TxtTemp.TabIndex = 122
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 254)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 13)
        Me.Label16.TabIndex = 121
        Me.Label16.Text = "Water temp. (deg C)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 214)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(133, 13)
        Me.Label17.TabIndex = 120
        Me.Label17.Text = "Ca hardness (mg/l CaCO3)"
        '
        'TxtCa
        '
        Me.TxtCa.Location = New System.Drawing.Point(138, 211)
        Me.TxtCa.Name = "TxtCa"
        Me.TxtCa.Size = New System.Drawing.Size(55, 20)
        Me.TxtCa.TabIndex = 119
        '
        'TxtConduct
        '
        Me.TxtConduct.Location = New System.Drawing.Point(138, 231)
        Me.TxtConduct.Name = "TxtConduct"
        Me.TxtConduct.Size = New System.Drawing.Size(55, 20)
        Me.TxtConduct.TabIndex = 118
        '
        'TxtAlk
        '
        Me.TxtAlk.Location = New System.Drawing.Point(138, 191)
        Me.TxtAlk.Name = "TxtAlk"
        Me.TxtAlk.Size = New System.Drawing.Size(55, 20)
        Me.TxtAlk.TabIndex = 117
        '
        'TxtpH
        '
        Me.TxtpH.Location = New System.Drawing.Point(138, 171)
        Me.TxtpH.Name = "TxtpH"
        Me.TxtpH.Size = New System.Drawing.Size(55, 20)
        Me.TxtpH.TabIndex = 116
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(29, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 115
        Me.Label18.Text = "Conductivity (uS/cm)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 13)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(55, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 13)
        Me.Label20.TabIndex = 113
        Me.Label20.Text = "pH"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(7, 148)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 13)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Blended water parameter values:   "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(202, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 13)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Enter water B parameter values:   "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(7, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 13)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Enter water A parameter values:   "
        '
        'TxtTempB
        '
        Me.TxtTempB.Location = New System.Drawing.Point(335, 106)
        Me.TxtTempB.Name = "TxtTempB"
        Me.TxtTempB.Size = New System.Drawing.Size(55, 20)
        Me.TxtTempB.TabIndex = 109
        Me.TxtTempB.Text = "10"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(230, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Water temp. (deg C)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Ca hardness (mg/l CaCO3)"
        '
        'TxtCaB
        '
        Me.TxtCaB.Location = New System.Drawing.Point(335, 66)
        Me.TxtCaB.Name = "TxtCaB"
        Me.TxtCaB.Size = New System.Drawing.Size(55, 20)
        Me.TxtCaB.TabIndex = 106
        Me.TxtCaB.Text = "220"
        '
        'TxtConductB
        '
        Me.TxtConductB.Location = New System.Drawing.Point(335, 86)
        Me.TxtConductB.Name = "TxtConductB"
        Me.TxtConductB.Size = New System.Drawing.Size(55, 20)
        Me.TxtConductB.TabIndex = 105
        Me.TxtConductB.Text = "400"
        '
        'TxtAlkB
        '
        Me.TxtAlkB.Location = New System.Drawing.Point(335, 46)
        Me.TxtAlkB.Name = "TxtAlkB"
        Me.TxtAlkB.Size = New System.Drawing.Size(55, 20)
        Me.TxtAlkB.TabIndex = 104
        Me.TxtAlkB.Text = "200"
        '
        'TxtpHB
        '
        Me.TxtpHB.Location = New System.Drawing.Point(335, 26)
        Me.TxtpHB.Name = "TxtpHB"
        Me.TxtpHB.Size = New System.Drawing.Size(55, 20)
        Me.TxtpHB.TabIndex = 103
        Me.TxtpHB.Text = "7.00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(226, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "Conductivity (uS/cm)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(203, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 13)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Alkalinity (mg/l as CaCO3)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(252, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "pH"
        '
        'txtTempA
        '
        Me.txtTempA.Location = New System.Drawing.Point(138, 106)
        Me.txtTempA.Name = "txtTempA"
        Me.txtTempA.Size = New System.Drawing.Size(55, 20)
        Me.txtTempA.TabIndex = 99
        Me.txtTempA.Text = "10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 98
        Me.Label10.Text = "Water temp. (deg C)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Ca hardness (mg/l CaCO3)"
        '
        'txtCaA
        '
        Me.txtCaA.Location = New System.Drawing.Point(138, 66)
        Me.txtCaA.Name = "txtCaA"
        Me.txtCaA.Size = New System.Drawing.Size(55, 20)
        Me.txtCaA.TabIndex = 96
        Me.txtCaA.Text = "220"
        '
        'txtConductA
        '
        Me.txtConductA.Location = New System.Drawing.Point(138, 86)
        Me.txtConductA.Name = "txtConductA"
        Me.txtConductA.Size = New System.Drawing.Size(55, 20)
        Me.txtConductA.TabIndex = 95
        Me.txtConductA.Text = "400"
        '
        'txtAlkA
        '
        Me.txtAlkA.Location = New System.Drawing.Point(138, 46)
        Me.txtAlkA.Name = "txtAlkA"
        Me.txtAlkA.Size = New System.Drawing.Size(55, 20)
        Me.txtAlkA.TabIndex = 94
        Me.txtAlkA.Text = "200"
        '
        'txtpHA
        '
        Me.txtpHA.Location = New System.Drawing.Point(138, 26)
        Me.txtpHA.Name = "txtpHA"
        Me.txtpHA.Size = New System.Drawing.Size(55, 20)
        Me.txtpHA.TabIndex = 93
        Me.txtpHA.Text = "7.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 92
        Me.Label7.Text = "Conductivity (uS/cm)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 13)
        Me.Label14.TabIndex = 90
        Me.Label14.Text = "Alkalinity (mg/l CaCO3)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(55, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "pH"
        '
        'frmBlend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 298)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Txtli)
        Me.Controls.Add(Me.TxtBR)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnCalcBW)
        Me.Controls.Add(Me.TxtTemp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtCa)
        Me.Controls.Add(Me.TxtConduct)
        Me.Controls.Add(Me.TxtAlk)
        Me.Controls.Add(Me.TxtpH)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtTempB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCaB)
        Me.Controls.Add(Me.TxtConductB)
        Me.Controls.Add(Me.TxtAlkB)
        Me.Controls.Add(Me.TxtpHB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtTempA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCaA)
        Me.Controls.Add(Me.txtConductA)
        Me.Controls.Add(Me.txtAlkA)
        Me.Controls.Add(Me.txtpHA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmBlend"
        Me.Text = "Water blending"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txtli As System.Windows.Forms.TextBox
    Friend WithEvents TxtBR As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnCalcBW As System.Windows.Forms.Button
    Friend WithEvents TxtTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtCa As System.Windows.Forms.TextBox
    Friend WithEvents TxtConduct As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlk As System.Windows.Forms.TextBox
    Friend WithEvents TxtpH As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtTempB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCaB As System.Windows.Forms.TextBox
    Friend WithEvents TxtConductB As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlkB As System.Windows.Forms.TextBox
    Friend WithEvents TxtpHB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTempA As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCaA As System.Windows.Forms.TextBox
    Friend WithEvents txtConductA As System.Windows.Forms.TextBox
    Friend WithEvents txtAlkA As System.Windows.Forms.TextBox
    Friend WithEvents txtpHA As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
