''' <summary>
''' Exercises the main window directly and through the add dialog: adding and counting names,
''' duplicate handling, saving, loading and autoloading lists, drawing a name, and a coin flip.
''' </summary>
Public Class MainWindowTests
    Inherits HatTest

    <Fact>
    Public Sub Add_names_counts_them_and_turns_away_empty_names_and_duplicates()
        Using add As New Global.TheHat.frmadd
            add.Show()
            add.txtname.Text = "Alice"
            add.bttnadd.PerformClick()
            Assert.Equal("1 items", main.Panel2.Text)
            add.bttnadd.PerformClick()
            add.txtname.Text = "ALICE"
            ' frmMain's Option Compare Text makes ALICE a duplicate of Alice while nodupes is on.
            Assert.Equal({"Duplicate Entries"}, Answer(Sub() add.bttnadd.PerformClick()))
            Assert.Equal({"Alice"}, names())
            settings.nodupes = False
            add.txtname.Text = "ALICE"
            add.bttnadd.PerformClick()
            Assert.Equal("2 items", main.Panel2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Saved_list_loads_back_and_again_at_the_next_start()
        main.Show()
        ' An empty list name ends the save, so nothing is recorded.
        savelist("")
        Assert.Empty(settings.savedlists)
        savelist("Class 1/B", "Ann", "Ben")
        ' CleanInput drops the slash from the file name, while the menu key and status keep it.
        Assert.True(IO.File.Exists(folder & "Class 1B.lst"))
        Assert.Equal("List: Class 1/B", main.Panel1.Text)
        main.lvaddname("Cy", 0)
        main.LoadSavedListToolStripMenuItem.DropDownItems("Class 1/B").PerformClick()
        Assert.Equal({"Ann", "Ben"}, names())
        Assert.Equal("2 items", main.Panel2.Text)

        settings.autoloadlist = True
        ' Closing stores lastlist, and showing again runs Load, which autoloads it.
        main.Close()
        main.Show()
        Assert.Equal({"Ann", "Ben"}, names())
        Assert.Equal("List: Class 1/B", main.Panel1.Text)

        IO.File.Delete(folder & "Class 1B.lst")
        ' With the file gone the load fails and the hat keeps its names.
        Assert.Equal({"Error"}, Answer(Sub() main.LoadSavedListToolStripMenuItem.DropDownItems("Class 1/B").PerformClick()))
        Assert.Equal({"Ann", "Ben"}, names())
    End Sub

    <Fact>
    Public Sub Draw_shows_one_of_the_names_in_the_hat_window()
        ' An empty hat shows a message and leaves the hat window hidden.
        Assert.Equal({"Draw a name"}, Answer(Sub() main.DrawToolStripMenuItem.PerformClick()))
        Assert.False(hat.Visible)
        For Each name As String In {"Ann", "Ben", "Cy"}
            main.lvaddname(name, 0)
        Next
        settings.drawfontsz = 20
        main.DrawToolStripMenuItem.PerformClick()
        Assert.True(hat.Visible)
        Assert.Contains(hat.lblname.Text, {"Ann", "Ben", "Cy"})
        Assert.Equal(settings.winnertext, hat.lblwinner.Text)
        ' The hat's font size in points is the drawfontsz setting.
        Assert.Equal(20, hat.lblname.Font.Size)
    End Sub

    <Fact>
    Public Sub Coin_flip_ends_in_heads_or_tails()
        Using coin As New Global.TheHat.cflip
            coin.Show()
            coin.Button1.PerformClick()
            Dim deadline As Date = Now.AddSeconds(20)
            ' Pumps messages until the flip's timer stops, for at most 20 seconds.
            Do While coin.tmr.Enabled AndAlso Now < deadline
                Application.DoEvents()
            Loop
            Assert.Contains(coin.Label1.Text, {"It's Heads!", "It's Tails!"})
        End Using
    End Sub
End Class
