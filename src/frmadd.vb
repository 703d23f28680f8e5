Option Compare Text
Imports System.Text
Public Class frmadd
    ''' <summary>
    ''' Blank input is ignored.
    ''' </summary>
    Private Sub bttnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnadd.Click
        If txtname.Text <> "" Then
            ' The list is emptied first so that the message below reports only what this single
            ' add recorded in frmMain.dupes.
            frmMain.dupes.Clear()
            ' The current item count is passed as the second argument.
            frmMain.lvaddname(txtname.Text, frmMain.lvnames.Items.Count)
            txtname.Clear()
            txtname.Focus()
            ' The status panel is refreshed from the list's count, whether or not a duplicate was
            ' rejected.
            frmMain.Panel2.Text = frmMain.lvnames.Items.Count.ToString() & " items"
            If frmMain.dupes.Count > 0 Then
                Dim output As New StringBuilder
                For Each s As String In frmMain.dupes
                    output.AppendLine(s)
                Next
                MessageBox.Show("The following duplicate entry was not added:" & Environment.NewLine _
                                & Environment.NewLine & output.ToString(), _
                                "Duplicate Entries", System.Windows.Forms.MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub txtname_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyUp
        ' Pressing Enter runs the same path as clicking the add button.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then Me.bttnadd.PerformClick()
    End Sub
    Private Sub frmadd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtname.Focus()
    End Sub
End Class
