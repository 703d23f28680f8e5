''' <summary>
''' Paints the hat window's background with the hatbackcolor setting when the form loads.
''' </summary>
Public Class frmHat
    Private Sub frmHat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.hatbackcolor
    End Sub
End Class
