Option Compare Text
''' <summary>
''' Option Compare Text makes every = and &lt;&gt; on strings in this file ignore case, so the
''' duplicate check treats Alice and ALICE as one name.
''' </summary>
Public Class frmMain
    ' The names that the last add turned away as duplicates.
    Public dupes As New List(Of String)
    ' The name of the list last loaded or saved, "" for none.
    Public lastloadedlist As String = ""
    ''' <summary>
    ''' One generator serves every draw for the life of the form.
    ''' </summary>
    Private rand As New TrueRandom

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If String.IsNullOrEmpty(My.Settings.listloc) Then
            ' The default folder that frmpref shows, ending in this system's separator so that
            ' listloc & name equals the paths that IO.Directory.GetFiles returns.
            My.Settings.listloc = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "HatLists") & IO.Path.DirectorySeparatorChar
            IO.Directory.CreateDirectory(My.Settings.listloc)
        End If
        ' The menu is built before the autoload, and both need listloc, which the step above sets
        ' on a first run.
        fillsavedlists()
        If My.Settings.autoloadlist AndAlso My.Settings.lastlist <> "" Then loadlist(My.Settings.lastlist)
        If My.Settings.autoupdate Then Web_update.Main(True)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Load reads this back at the next start when autoloadlist is on; an empty value means no
        ' list is loaded.
        My.Settings.lastlist = lastloadedlist
    End Sub

    ''' <summary>
    ''' Puts the name into lvnames at index; while nodupes is on, a name already there goes into dupes instead.
    ''' </summary>
    Public Sub lvaddname(ByVal name As String, ByVal index As Integer)
        If My.Settings.nodupes Then
            For Each item As ListViewItem In lvnames.Items
                If item.Text = name Then
                    ' dupes is only added to here, never cleared; loadlist clears it before a load
                    ' and reports whatever gathered.
                    dupes.Add(name)
                    Exit Sub
                End If
            Next
        End If
        ' index must lie from 0 to the item count, or Insert throws; passing the count appends.
        lvnames.Items.Insert(index, name)
    End Sub

    ''' <summary>
    ''' Drops the characters that cannot stand in a file name.
    ''' </summary>
    Public Function CleanInput(ByVal strIn As String) As String
        ' Removes slashes, colon, star, question mark, quote, angle brackets, pipe and control
        ' characters, so Class 1/B becomes Class 1B; names differing only in those characters
        ' share one file.
        Return System.Text.RegularExpressions.Regex.Replace(strIn, "[\\/:*?""<>|\x00-\x1F]", "")
    End Function

    Private Sub fillsavedlists()
        LoadSavedListToolStripMenuItem.DropDownItems.Clear()
        For Each x As String In My.Settings.savedlists
            addlistmenu(x)
        Next
    End Sub

    Private Sub addlistmenu(ByVal listname As String)
        With LoadSavedListToolStripMenuItem.DropDownItems.Add(listname)
            ' The uncleaned list name is the item's key, which savedlist_Click reads back and
            ' DropDownItems(name) finds.
            .Name = listname
            AddHandler .Click, AddressOf savedlist_Click
        End With
    End Sub

    Private Sub savedlist_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        loadlist(CType(sender, ToolStripItem).Name)
    End Sub

    Private Sub loadlist(ByVal listname As String)
        Dim names() As String
        Try
            names = IO.File.ReadAllLines(My.Settings.listloc & CleanInput(listname) & ".lst")
        Catch ex As Exception
            MessageBox.Show("There was an error opening a file. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returning before the clear leaves the hat, labels and lastloadedlist as they were
            ' when the file can't be read.
            Exit Sub
        End Try
        lvnames.Items.Clear()
        dupes.Clear()
        For Each s As String In names
            ' Blank lines are skipped, and the count as index keeps the file's order.
            If s <> "" Then lvaddname(s, lvnames.Items.Count)
        Next
        Panel1.Text = "List: " & listname
        Panel2.Text = lvnames.Items.Count.ToString() & " items"
        lastloadedlist = listname
        If dupes.Count > 0 Then
            MessageBox.Show("The following duplicate entry was not added:" & Environment.NewLine & Environment.NewLine & String.Join(Environment.NewLine, dupes), _
                            "Duplicate Entries", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub SaveListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveListToolStripMenuItem.Click
        ' InputBox returns an empty string both for Cancel and for an empty entry, and either ends
        ' the save.
        Dim listname As String = InputBox("Save the names in the hat as the list:", "Save list", lastloadedlist)
        If listname = "" Then Exit Sub
        Dim sb As New System.Text.StringBuilder
        For Each item As ListViewItem In lvnames.Items
            sb.AppendLine(item.Text)
        Next
        Try
            If Not IO.Directory.Exists(My.Settings.listloc) Then IO.Directory.CreateDirectory(My.Settings.listloc)
            IO.File.WriteAllText(My.Settings.listloc & CleanInput(listname) & ".lst", sb.ToString())
        Catch ex As Exception
            MessageBox.Show("Error writing file to disk. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' StringCollection.Contains compares exactly, outside Option Compare Text, so names
        ' differing only in case are kept as separate entries.
        If Not My.Settings.savedlists.Contains(listname) Then
            My.Settings.savedlists.Add(listname)
            addlistmenu(listname)
        End If
        Panel1.Text = "List: " & listname
        lastloadedlist = listname
    End Sub

    Private Sub DrawToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawToolStripMenuItem.Click
        If lvnames.Items.Count = 0 Then
            MessageBox.Show("There are no names in the hat.", "Draw a name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The default instance is reused, so a draw while the hat is open only updates its labels
        ' and font and brings it forward.
        With frmHat
            .lblwinner.Text = My.Settings.winnertext
            .lblname.Font = New Font("ChocolateBox", My.Settings.drawfontsz, FontStyle.Bold)
            ' Next(n) returns 0 to n-1, so with three names any of indices 0, 1 and 2 can be
            ' drawn.
            .lblname.Text = lvnames.Items(rand.Next(lvnames.Items.Count)).Text
            .Show()
            .BringToFront()
        End With
    End Sub

    Private Sub showdialogform(ByVal dialog As Form)
        ' Using disposes the dialog once ShowDialog returns, which closing a modal form does not
        ' do, so each caller passes a new form.
        Using dialog
            dialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub AddNamesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNamesToolStripMenuItem.Click
        showdialogform(New frmadd)
    End Sub

    Private Sub ManageSavedListsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManageSavedListsToolStripMenuItem.Click
        showdialogform(New frmmanagelists)
        ' An import or a rename changes the saved lists.
        fillsavedlists()
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        showdialogform(New frmpref)
    End Sub

    Private Sub CoinFlipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoinFlipToolStripMenuItem.Click
        showdialogform(New cflip)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close raises FormClosing, which records the list to autoload next time.
        Me.Close()
    End Sub
End Class
