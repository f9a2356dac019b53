''' <summary>
''' Acts as a menu: each selection button hides this form and shows one of five other forms through
''' their My.Forms default instances, while OK only hides it.
''' </summary>
Public Class frmBegin


    Private Sub frmBegin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel2.Click
        ' Hiding rather than closing keeps this instance alive, so it can be shown again later.
        Me.Hide()
        ' My.Forms creates the default instance on first access and reuses it afterwards.
        My.Forms.Lindex.Show()
    End Sub

    Private Sub btnSel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel1.Click
        Me.Hide()
        My.Forms.pHAlk.Show()
    End Sub

    Private Sub btnSel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel3.Click
        Me.Hide()
        My.Forms.Soft.Show()
    End Sub

    Private Sub btnSel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel4.Click
        Me.Hide()
        My.Forms.frmCO2.Show()
    End Sub

    Private Sub btnSel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel5.Click
        Me.Hide()
        My.Forms.frmBlend.Show()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Unlike the selection buttons, nothing else is shown here.
        Me.Hide()

    End Sub
End Class
