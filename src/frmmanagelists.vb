' Manages the saved lists: it shows their names, deletes or renames each list's .lst file in
' listloc, and exports or imports all lists as one zip package. Each delete or rename touches the
' file first and updates the settings collection, the list box, the main form's menu item and
' lastloadedlist only if the file step succeeded. A package holds the .lst files plus
' listnames.txt, one name per line, and import rebuilds the saved names from that file. Option
' Compare Text makes every = string comparison below case-insensitive.
Option Compare Text
Imports Ionic.Zip
Public Class frmmanagelists
    Private Sub frmmanagelists_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As String
        For Each x In My.Settings.savedlists
            lblist.Items.Add(x)
        Next
    End Sub

    Private Sub tsbdel_Click(sender As Object, e As EventArgs) Handles tsbdel.Click
        ' With nothing selected the button does nothing, so SelectedItem below is never Nothing.
        If lblist.SelectedItems.Count = 0 Then Exit Sub
        Dim selectedlist As String = lblist.SelectedItem.ToString()
        With frmMain
            Dim dr As MsgBoxResult = MsgBox("Delete the selected list?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
            If dr = MsgBoxResult.Yes Then
                Try
                    ' The list box entry, settings entry and menu item are removed only if the
                    ' delete does not throw.
                    System.IO.File.Delete(My.Settings.listloc & .CleanInput(selectedlist) & ".lst")
                    lblist.Items.Remove(lblist.SelectedItem)
                Catch ex As Exception
                    MessageBox.Show("Error deleting the list. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
                ' Menu items are keyed by the list name, so RemoveByKey finds the item by name,
                ' and a missing key is simply ignored.
                .LoadSavedListToolStripMenuItem.DropDownItems.RemoveByKey(selectedlist)
                ' An empty collection is created so Remove below does not run against Nothing.
                If My.Settings.savedlists Is Nothing Then My.Settings.savedlists = New System.Collections.Specialized.StringCollection
                With My.Settings.savedlists
                    .Remove(selectedlist)
                End With
                ' Case-insensitive here, so deleting "Groceries" also clears a loaded list
                ' recorded as "groceries".
                If selectedlist = .lastloadedlist Then
                    .Panel1.Text = "List:"
                    .lastloadedlist = ""
                End If
            End If
        End With
    End Sub

    Private Sub tsbedit_Click(sender As Object, e As EventArgs) Handles tsbedit.Click
        If lblist.SelectedItems.Count = 0 Then Exit Sub
        Dim oldname As String = lblist.SelectedItem.ToString()
        Dim newname As String = InputBox("New name for the selected list:", "Rename list", oldname)
        If newname = "" Or newname = oldname Then Exit Sub
        With frmMain
            Try
                ' File.Move throws when the target already exists, so renaming onto an existing
                ' list leaves both files and every other record unchanged.
                System.IO.File.Move(My.Settings.listloc & .CleanInput(oldname) & ".lst", My.Settings.listloc & .CleanInput(newname) & ".lst")
            Catch ex As Exception
                MessageBox.Show("Error renaming the list. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            My.Settings.savedlists(My.Settings.savedlists.IndexOf(oldname)) = newname
            lblist.Items(lblist.SelectedIndex) = newname
            ' The menu item is looked up by its Name key, so Name is changed along with Text to
            ' keep later lookups by the new name working.
            With .LoadSavedListToolStripMenuItem.DropDownItems(oldname)
                .Name = newname
                .Text = newname
            End With
            If oldname = .lastloadedlist Then
                .lastloadedlist = newname
                .Panel1.Text = "List: " & newname
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes listnames.txt from the settings first, then zips it together with the matching .lst
    ''' files into zname; a failed write ends the export before any zip is made.
    ''' </summary>
    Private Sub savepkg(zname As String)
        Dim sb As New System.Text.StringBuilder
        Dim x As String
        For Each x In My.Settings.savedlists
            sb.AppendLine(x)
        Next
        Try
            If Not IO.Directory.Exists(My.Settings.listloc) Then IO.Directory.CreateDirectory(My.Settings.listloc)
            Using savelistnames As New IO.StreamWriter(My.Settings.listloc & "listnames.txt")
                savelistnames.Write(sb.ToString())
            End Using
        Catch ex As Exception
            MessageBox.Show("Error writing file to disk. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


        Try
            Using zip1 As Ionic.Zip.ZipFile = New ZipFile
                ' Only files whose full path equals listloc plus a saved name's cleaned form plus
                ' ".lst" are added, so unrelated files in the folder stay out.
                Dim filenames() As String = IO.Directory.GetFiles(My.Settings.listloc)
                Dim fname As String
                For Each fname In filenames
                    Dim savedlist As String
                    For Each savedlist In My.Settings.savedlists
                        ' The empty directory argument places each entry at the archive root,
                        ' which lets loadpkg extract straight into listloc.
                        If fname = My.Settings.listloc & frmMain.CleanInput(savedlist) & ".lst" Then zip1.AddFile(fname, "")
                    Next
                    If fname.EndsWith("listnames.txt") Then zip1.AddFile(fname, "")
                Next
            
                ' To save the pkg file 
                zip1.Save(zname)
            End Using
        Catch exc1 As Exception
            ' The full exception, with its stack, goes to standard error as well as to the message
            ' box.
            System.Console.Error.WriteLine("exception: {0}", exc1.ToString)
            MessageBox.Show("Error saving the package. The error returned was: " & exc1.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub loadpkg(filepath As String)
        Using zip1 As ZipFile = ZipFile.Read(filepath)
            zip1.StatusMessageTextWriter = System.Console.Out
            ' A package without list files or listnames.txt is turned away before anything is
            ' deleted, as the names could not be rebuilt from it.
            If zip1.SelectEntries("*.lst").Count = 0 Or Not zip1.ContainsEntry("listnames.txt") Then
                MessageBox.Show("The file is not a package of saved lists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Every file in listloc is deleted permanently, not sent to the recycle bin, before
            ' anything is extracted.
            For Each fl As String In My.Computer.FileSystem.GetFiles(My.Settings.listloc)
                My.Computer.FileSystem.DeleteFile(fl, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            Next
            ' basedir gets a trailing separator so that a listloc of "C:\lists" does not accept
            ' "C:\lists2\a.lst" through the prefix check.
            Dim basedir As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(My.Settings.listloc), ".", My.Settings.listloc))
            If Not basedir.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then basedir &= IO.Path.DirectorySeparatorChar
            For Each entry As ZipEntry In zip1.Entries
                Dim target As String = IO.Path.GetFullPath(IO.Path.Combine(basedir, entry.FileName))
                ' An entry named "..\x.lst" resolves outside basedir, fails StartsWith and is
                ' skipped rather than extracted.
                If target.StartsWith(basedir, StringComparison.OrdinalIgnoreCase) Then entry.Extract(My.Settings.listloc)
            Next
        End Using
        ' Names are rebuilt solely from listnames.txt, so an extracted .lst file that file does
        ' not name is not added as a saved list.
        My.Settings.savedlists.Clear()

        Try
            Dim sr As New IO.StreamReader(New IO.FileStream(My.Settings.listloc & "listnames.txt", IO.FileMode.Open))
            Dim infile As String
            Do Until sr.EndOfStream = True
                infile = sr.ReadLine()
                My.Settings.savedlists.Add(infile)
            Loop
            sr.Close()
        Catch ex As Exception
            ' If listnames.txt cannot be read, savedlists stays empty and the list box below is
            ' cleared.
            MessageBox.Show("There was an error opening a file. The error returned was """ & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        lblist.Items.Clear()
        Dim x As String
        For Each x In My.Settings.savedlists
            lblist.Items.Add(x)
        Next
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub tsbexport_Click(sender As Object, e As EventArgs) Handles tsbexport.Click
        ' With no saved lists the export dialog is not shown.
        If My.Settings.savedlists.Count = 0 Then Exit Sub
        ' The "::" prefix makes the dialog start in the shell folder named by that class
        ' identifier.
        sfd.InitialDirectory = "::" & STR_MYCOMPUTER_CLSID
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            savepkg(sfd.FileName)
        End If
    End Sub

    Private Const STR_MYCOMPUTER_CLSID As String = "{20D04FE0-3AEA-1069-A2D8-08002B30309D}"

    Private Sub tsbimport_Click(sender As Object, e As EventArgs) Handles tsbimport.Click
        ofd.InitialDirectory = "::" & STR_MYCOMPUTER_CLSID
        Dim dr As DialogResult = ofd.ShowDialog()
        If Not String.IsNullOrEmpty(ofd.FileName) And dr = Windows.Forms.DialogResult.OK Then
            If Not String.IsNullOrEmpty(ofd.FileName) Then
                ' Confirmation is asked only when lists exist, because loadpkg deletes every file
                ' in listloc and replaces the saved names.
                If My.Settings.savedlists.Count > 0 Then
                    Dim dr2 As DialogResult = MessageBox.Show("This will overwrite any lists that you currently have saved in the program. Are you sure you wish to continue?", "Please Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If dr2 = Windows.Forms.DialogResult.Yes Then loadpkg(ofd.FileName)
                Else
                    loadpkg(ofd.FileName)
                End If
            End If
        End If
    End Sub
End Class
