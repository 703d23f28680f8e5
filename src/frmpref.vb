' Preferences dialog: on load it copies My.Settings values into the controls, OK writes them back
' and closes, and Cancel closes without writing anything. The field saveloc carries a folder
' picked with the folder button through to OK, which then points the lists at it and copies the
' existing lists there. The one player is shared by the play and stop buttons and by form closing,
' so a looping sound preview ends with the dialog.
Option Compare Text

Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Media

Partial Public Class frmpref
    ''' <summary>
    ''' Stays empty until a folder is picked; OK reads empty as "list folder unchanged".
    ''' </summary>
    Private saveloc As String = ""

    Private player As New System.Media.SoundPlayer

    Private Sub frmpref_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not IsNothing(player) Then
            ' PlayLooping never ends by itself, so stopping here keeps a preview from playing on
            ' after the dialog closes.
            player.Stop()
        End If
    End Sub

    Private Sub frmpref_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        With My.Settings
            ' With no saved folder the label shows the default under the roaming application data
            ' folder, but listloc itself stays empty until OK runs with a chosen folder.
            If String.IsNullOrEmpty(.listloc) Then
                lblsaveloc.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\HatLists\"
            Else
                lblsaveloc.Text = .listloc
            End If

            ' The setting is inverted: it stores "no duplicates" while the box shows "allow
            ' duplicates", and OK inverts it back.
            chkdupe.Checked = Not .nodupes
            chkshake.Checked = .shaky
            chkflash.Checked = .flashy
            chksound.Checked = .noisy
            ' The stored index must lie within the combo's items, or the assignment throws; the
            ' same holds for the shuffle sound index below.
            cmbpicktheme.SelectedIndex = .picktheme
            chkdisex.Checked = .DisableExtraAnim
            chkdisinit.Checked = .DisableInitialAnim
            cmboshufflesound.SelectedIndex = .shufflesound
            chkupdate.Checked = .autoupdate
            chksavelist.Checked = My.Settings.autoloadlist
            ' The stored size must lie between the trackbar's Minimum and Maximum, or the
            ' assignment throws.
            fontsztrackbar.Value = .drawfontsz
            lblsample.Font = New Font("ChocolateBox", fontsztrackbar.Value, FontStyle.Bold)
            chkmusic.Checked = .drawmusic
            txtprec.Text = .winnertext
        End With

        With hbg
            .AddDigitColors()
            .SelectedValue = My.Settings.hatbackcolor
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        With My.Settings
            .nodupes = Not chkdupe.Checked
            .shaky = chkshake.Checked
            .flashy = chkflash.Checked
            .noisy = chksound.Checked
            .picktheme = cmbpicktheme.SelectedIndex
            .DisableInitialAnim = chkdisinit.Checked
            .DisableExtraAnim = chkdisex.Checked
            .shufflesound = cmboshufflesound.SelectedIndex
            .autoupdate = chkupdate.Checked
            .autoloadlist = chksavelist.Checked
            .drawfontsz = fontsztrackbar.Value
            .drawmusic = chkmusic.Checked
            .winnertext = txtprec.Text
            ' The colour is both saved and applied to frmHat at once, so the main window changes
            ' without a restart.
            .hatbackcolor = hbg.SelectedItem.Color
            frmHat.BackColor = hbg.SelectedItem.Color


            If Not String.IsNullOrEmpty(saveloc) Then
                ' Both paths are made full before comparing, and Option Compare Text makes the
                ' comparison ignore case, so the same folder written another way does not copy
                ' onto itself. When no folder was saved yet, there are no lists to copy.
                If String.IsNullOrEmpty(.listloc) Then
                    .listloc = saveloc
                ElseIf System.IO.Path.GetFullPath(saveloc) <> System.IO.Path.GetFullPath(.listloc) Then
                    ' Overwrite is True, so files with the same name in the new folder are
                    ' replaced; the old folder stays where it is.
                    Global.Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(.listloc, saveloc, True)
                    ' This runs only after the copy succeeds, so if the copy throws, listloc still
                    ' names the old folder.
                    .listloc = saveloc
                End If
            End If
        End With

        ' The caller of ShowDialog reads this result; Cancel leaves My.Settings untouched.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub bttnplay_Click(sender As System.Object, e As System.EventArgs) Handles bttnplay.Click
        ' Each index picks a file in the sounds folder beside the program; any other index, such
        ' as -1, plays nothing. Pressing play again replaces the looping sound.
        Select Case Me.cmboshufflesound.SelectedIndex
            Case 0
                player.SoundLocation = Application.StartupPath & "\sounds\shuffle2.wav"
                player.PlayLooping()
            Case 1
                player.SoundLocation = Application.StartupPath & "\sounds\shuffle.wav"
                player.PlayLooping()
            Case 2
                player.SoundLocation = Application.StartupPath & "\sounds\latin.wav"
                player.PlayLooping()

        End Select
    End Sub

    Private Sub bttnstop_Click(sender As System.Object, e As System.EventArgs) Handles bttnstop.Click
        If Not IsNothing(player) Then
            player.Stop()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Web_update.Main(False)
    End Sub

    Private Sub GroupBox3_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub fontsztrackbar_Scroll(sender As System.Object, e As System.EventArgs) Handles fontsztrackbar.Scroll
        ' The size is the trackbar value in points, built the same way as on load.
        lblsample.Font = New Font("ChocolateBox", fontsztrackbar.Value, FontStyle.Bold)
    End Sub

    Private Sub lblsample_Click(sender As System.Object, e As System.EventArgs) Handles lblsample.Click

    End Sub

    Private Sub savefldrbttn_Click(sender As System.Object, e As System.EventArgs) Handles savefldrbttn.Click
        ' The dialog's result is ignored; only a non-empty SelectedPath changes saveloc.
        fldrdlg.ShowDialog()
        If Not String.IsNullOrEmpty(fldrdlg.SelectedPath) Then
            saveloc = fldrdlg.SelectedPath
            ' Ends with the system's separator ("\" on Windows), like the default path.
            If Not saveloc.EndsWith(IO.Path.DirectorySeparatorChar) Then
                saveloc += IO.Path.DirectorySeparatorChar
            End If
            ' The label only shows the pending choice; nothing is stored until OK.
            lblsaveloc.Text = saveloc

        End If

    End Sub
End Class
