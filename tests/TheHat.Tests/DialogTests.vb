''' <summary>
''' Drives the preferences, update check and saved-list dialogs through their controls, answering
''' each modal box they raise with Answer and checking the captions seen, then the settings, list
''' files and main window left behind. Every test runs on the folder, settings and default forms
''' that HatTest prepares, so lists saved by savelist are the ones the dialogs find.
''' </summary>
Public Class DialogTests
    Inherits HatTest

    <Fact>
    Public Sub Preferences_OK_keeps_the_choices_and_recolours_the_hat()
        settings.hatbackcolor = Color.Navy
        Using pref As New Global.TheHat.frmpref
            pref.Show()
            ' Opening the preferences preselects the stored hat colour in hbg.
            Assert.Equal(Color.Navy, pref.hbg.SelectedItem.Color)
            pref.chkdupe.Checked = True
            pref.fontsztrackbar.Value = 21
            pref.txtprec.Text = "And the winner is"
            pref.hbg.SelectedValue = Color.Teal
            pref.OK_Button.PerformClick()
        End Using
        ' HatTest turns nodupes on, so checking chkdupe is what stores it as False.
        Assert.False(settings.nodupes)
        Assert.Equal(21, settings.drawfontsz)
        Assert.Equal("And the winner is", settings.winnertext)
        Assert.Equal(Color.Teal, settings.hatbackcolor)
        ' The hat instance gets the new colour without being shown again.
        Assert.Equal(Color.Teal, hat.BackColor)
    End Sub

    <Fact>
    Public Sub Update_check_reports_a_newer_version_the_latest_or_an_error()
        Dim versionfile As String = folder & "version.txt"
        Dim current As Version = Global.TheHat.My.MyProject.Application.Info.Version
        settings("updateurl") = "http://127.0.0.1:18080/version.txt"
        ' The server reads versionfile at every request, so rewriting it changes the next answer
        ' without a restart; the path in the URL doesn't matter.
        Dim server As Net.HttpListener = UpdateServer.Start("18080", versionfile)
        IO.File.WriteAllText(versionfile, New Version(current.Major + 1, 0).ToString())
        Assert.Equal({"Update available"}, Answer(Sub() Global.TheHat.Web_update.Main(True)))
        IO.File.WriteAllText(versionfile, current.ToString())
        Assert.Equal({"No update"}, Answer(Sub() Global.TheHat.Web_update.Main(False)))
        ' With auto set, an equal version shows no box at all.
        Assert.Empty(Answer(Sub() Global.TheHat.Web_update.Main(True)))
        server.Close()
        ' The listener is closed, so the download fails; only the manual check reports it.
        Assert.Equal({"Error"}, Answer(Sub() Global.TheHat.Web_update.Main(False)))
        Assert.Empty(Answer(Sub() Global.TheHat.Web_update.Main(True)))
    End Sub

    <Fact>
    Public Sub Rename_moves_the_file_and_the_name()
        savelist("Two", "Cy")
        savelist("One", "Ann")
        Using manage As New Global.TheHat.frmmanagelists
            manage.Show()
            manage.lblist.SelectedItem = "One"
            ' An empty name leaves the list and its file unchanged.
            Answer(Sub() manage.tsbedit.PerformClick(), "")
            Assert.True(IO.File.Exists(folder & "One.lst"))
            Assert.Equal({"Rename list"}, Answer(Sub() manage.tsbedit.PerformClick(), "Uno"))
            Assert.Equal({"Two", "Uno"}, manage.lblist.Items.Cast(Of String))
        End Using
        Assert.Equal({"Two", "Uno"}, settings.savedlists.Cast(Of String))
        Assert.False(IO.File.Exists(folder & "One.lst"))
        ' One was saved last, so the status bar follows the rename.
        Assert.Equal("List: Uno", main.Panel1.Text)
        ' Loading through the new menu entry reads the moved file's names.
        main.LoadSavedListToolStripMenuItem.DropDownItems("Uno").PerformClick()
        Assert.Equal({"Ann"}, names())
    End Sub

    <Fact>
    Public Sub Export_then_import_brings_back_every_list()
        savelist("One", "Ann", "Ben")
        savelist("Two", "Cy")
        Dim zip As String = IO.Path.GetTempFileName() & ".zip"
        Using manage As New Global.TheHat.frmmanagelists
            manage.Show()
            manage.sfd.FileName = zip
            Answer(Sub() manage.tsbexport.PerformClick())
        End Using
        ' Deleted as Delete does, the lists leave listnames.txt behind for the import to replace.
        For Each file As String In IO.Directory.GetFiles(folder, "*.lst")
            IO.File.Delete(file)
        Next
        settings.savedlists.Clear()
        Using manage As New Global.TheHat.frmmanagelists
            manage.Show()
            manage.ofd.FileName = zip
            Answer(Sub() manage.tsbimport.PerformClick())
            ' Both lists come back from the package.
            Assert.Equal({"One", "Two"}, manage.lblist.Items.Cast(Of String))
        End Using
        IO.File.Delete(zip)
        ' Closing Manage saved lists brings the Load Saved List menu in step.
        Answer(Sub() main.ManageSavedListsToolStripMenuItem.PerformClick())
        main.LoadSavedListToolStripMenuItem.DropDownItems("One").PerformClick()
        Assert.Equal({"Ann", "Ben"}, names())
    End Sub

    <Fact>
    Public Sub Export_or_import_that_fails_says_so_and_keeps_the_lists()
        savelist("One", "Ann")
        Dim zip As String = IO.Path.GetTempFileName() & ".zip"
        Using package As New Ionic.Zip.ZipFile
            package.AddEntry("Two.lst", "Cy")
            package.Save(zip)
        End Using
        Using manage As New Global.TheHat.frmmanagelists
            manage.Show()
            ' A path through the file One.lst as if it were a folder makes the export's save fail.
            manage.sfd.FileName = folder & "One.lst" & IO.Path.DirectorySeparatorChar & "hatlists.zip"
            Assert.Equal({"Save As", "Error"}, Answer(Sub() manage.tsbexport.PerformClick()))
            ' A package without listnames.txt is turned away before the lists are deleted.
            manage.ofd.FileName = zip
            ' The import asks for a file and confirmation before failing.
            Assert.Equal({"Open", "Please Confirm", "Error"}, Answer(Sub() manage.tsbimport.PerformClick()))
            Assert.Equal({"One"}, manage.lblist.Items.Cast(Of String))
        End Using
        IO.File.Delete(zip)
        Assert.Equal({"One"}, settings.savedlists.Cast(Of String))
        Assert.True(IO.File.Exists(folder & "One.lst"))
    End Sub
End Class
