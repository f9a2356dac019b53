<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBegin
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSel5 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSel4 = New System.Windows.Forms.Button()
        Me.btnSel3 = New System.Windows.Forms.Button()
        Me.btnSel1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSel2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnOK.Location = New System.Drawing.Point(169, 252)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 28
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(98, 287)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Copyright © Selrifen Research Limited"
        '
        'btnSel5
        '
        Me.btnSel5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSel5.Location = New System.Drawing.Point(219, 210)
        Me.btnSel5.Name = "btnSel5"
        Me.btnSel5.Size = New System.Drawing.Size(75, 23)
        Me.btnSel5.TabIndex = 26
        Me.btnSel5.Text = "Select"
        Me.btnSel5.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(98, 215)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Water blending"
        '
        'btnSel4
        '
        Me.btnSel4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSel4.Location = New System.Drawing.Point(219, 173)
        Me.btnSel4.Name = "btnSel4"
        Me.btnSel4.Size = New System.Drawing.Size(75, 23)
        Me.btnSel4.TabIndex = 24
        Me.btnSel4.Text = "Select"
        Me.btnSel4.UseVisualStyleBackColor = False
        '
        'btnSel3
        '
        Me.btnSel3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSel3.Location = New System.Drawing.Point(219, 136)
        Me.btnSel3.Name = "btnSel3"
        Me.btnSel3.Size = New System.Drawing.Size(75, 23)
        Me.btnSel3.TabIndex = 23
        Me.btnSel3.Text = "Select"
        Me.btnSel3.UseVisualStyleBackColor = False
        '
        'btnSel1
        '
        Me.btnSel1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSel1.Location = New System.Drawing.Point(219, 64)
        Me.btnSel1.Name = "btnSel1"
        Me.btnSel1.Size = New System.Drawing.Size(75, 23)
        Me.btnSel1.TabIndex = 17
        Me.btnSel1.Text = "Select"
        Me.btnSel1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(98, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Carbon dioxide stripping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(88, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "SELECT PROCESS CATEGORY:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(98, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 26)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Water softening" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Required alkali dose"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 26)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Langelier Index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Water stabilisation"
        '
        'btnSel2
        '
        Me.btnSel2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btnSel2.Location = New System.Drawing.Point(219, 99)
        Me.btnSel2.Name = "btnSel2"
        Me.btnSel2.Size = New System.Drawing.Size(75, 23)
        Me.btnSel2.TabIndex = 18
        Me.btnSel2.Text = "Select"
        Me.btnSel2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(98, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 26)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Chemical Dosing " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Al,Fe,acid,alkali" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'frmBegin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 336)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnSel5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSel4)
        Me.Controls.Add(Me.btnSel3)
        Me.Controls.Add(Me.btnSel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSel2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBegin"
        Me.Text = "Water chemistry"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSel5 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSel4 As System.Windows.Forms.Button
    Friend WithEvents btnSel3 As System.Windows.Forms.Button
    Friend WithEvents btnSel1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSel2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
