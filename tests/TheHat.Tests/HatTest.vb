<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with a list folder of its own, no saved lists, duplicates turned away and a new
''' main window; the program's default instances are the ones that its forms use.
''' </summary>
Public MustInherit Class HatTest
    Implements IDisposable

    Friend ReadOnly settings As Global.TheHat.My.MySettings = Global.TheHat.My.MySettings.Default
    Protected ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()) & IO.Path.DirectorySeparatorChar

    Protected Sub New()
        IO.Directory.CreateDirectory(folder)
        settings.listloc = folder
        settings.savedlists = New Specialized.StringCollection
        settings.nodupes = True
        settings.autoloadlist = False
        settings.autoupdate = False
    End Sub

    Protected ReadOnly Property main As Global.TheHat.frmMain
        Get
            Return Global.TheHat.My.MyProject.Forms.frmMain
        End Get
    End Property

    Protected ReadOnly Property hat As Global.TheHat.frmHat
        Get
            Return Global.TheHat.My.MyProject.Forms.frmHat
        End Get
    End Property

    Protected Function names() As String()
        Return main.lvnames.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToArray()
    End Function

    ''' <summary>Puts these names in the hat and saves them through File, Save list.</summary>
    Protected Sub savelist(ByVal listname As String, ByVal ParamArray hatnames() As String)
        main.lvnames.Items.Clear()
        For Each name As String In hatnames
            main.lvaddname(name, main.lvnames.Items.Count)
        Next
        Answer(Sub() main.SaveListToolStripMenuItem.PerformClick(), listname)
    End Sub

    ''' <summary>
    ''' Runs act and answers each dialog that it opens: types the text into the dialog's text box,
    ''' when one is given, then presses its default button (or closes it). Returns their captions.
    ''' </summary>
    Protected Function Answer(ByVal act As Action, Optional ByVal typed As String = Nothing) As String()
        Dim captions As New List(Of String)
        Using clock As New Timer With {.Interval = 100}
            AddHandler clock.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                        captions.Add(dialog.Text)
                        If typed IsNot Nothing Then dialog.Controls.OfType(Of TextBox).First().Text = typed
                        If dialog.AcceptButton Is Nothing Then dialog.Close() Else CType(dialog.AcceptButton, Button).PerformClick()
                    Next
                End Sub
            clock.Start()
            act()
        End Using
        Return captions.ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        hat.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub
End Class
