Imports RetinaViewer
Imports RetinaViewer.My

''' <summary>
''' The context menu's jobs on a shown image, and the update check behind Check for Updates.
''' </summary>
Public Class MenuTests
    Inherits ViewerTest

    Private ReadOnly form As frm_Home

    ''' <summary>The main window, showing a.png as when it is opened from the command line.</summary>
    Public Sub New()
        form = Home()
        form.photoURL = Picture("a.png")
        form.Show()
        Pump(Function() form.Text = "Retina Photo - a.png")
    End Sub

    <Fact>
    Sub CopyPutsTheImageOnTheClipboard()
        Clipboard.Clear()
        form.CopyToClipboardToolStripMenuItem.PerformClick()
        ' Mono 6.8 offers a copied image to X as a PIXMAP and BITMAP, but hands no data out for
        ' them, not even to itself (see the README): the offer is what can be seen of it.
        Dim targets As String = ""
        Pump(Function()
                 Dim xclip As Process = Process.Start(New ProcessStartInfo("xclip", "-selection clipboard -t TARGETS -o") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                 Dim offered As Threading.Tasks.Task(Of String) = xclip.StandardOutput.ReadToEndAsync()
                 Pump(Function() xclip.HasExited)
                 targets = offered.Result
                 Return targets.Contains("PIXMAP")
             End Function)
        Assert.Contains("PIXMAP", targets)
    End Sub

    <Fact>
    Sub SetAsWallpaperHandsTheShownImagesPathToUser32AndKeepsItShown()
        form.ListBox1.SelectedItem = Picture("b.jpg")
        Dim output As String = Printed(AddressOf form.SetAsWallpaperToolStripMenuItem.PerformClick, "SystemParametersInfoA")
        Assert.Contains("SystemParametersInfoA 20 " & Picture("b.jpg"), output)
        Pump(Function() Not form.tmrLoad.Enabled)
        Assert.Equal("Retina Photo - b.jpg", form.Text)
    End Sub

    <Fact>
    Sub ShowInExplorerHandsThePhotosFolderToExplorer()
        Dim output As String = Printed(AddressOf form.ShowInExplorerToolStripMenuItem.PerformClick, "explorer.exe")
        Assert.Contains("explorer.exe " & Pictures, output)
    End Sub

    <Fact>
    Sub TransparencySliderSetsTheOpacityAndDoneCloses()
        form.TransparencyToolStripMenuItem.PerformClick()
        Dim dialog As frm_Transparency = MyProject.Forms.frm_Transparency
        Assert.True(dialog.Visible)
        dialog.TrackBar1.Value = 25
        Raise(dialog, "TrackBar1_Scroll", EventArgs.Empty)
        Assert.Equal(0.5, form.Opacity)
        Assert.Equal("0.5", dialog.GLabel1.Text)
        dialog.btnDone.PerformClick()
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Sub AboutShowsItsTextAndDoneCloses()
        Dim text As String = Nothing
        WhenShown(Of frm_About)(Sub(dialog)
                                    text = dialog.GLabel2.Text
                                    dialog.btnDone.PerformClick()
                                End Sub)
        form.AboutToolStripMenuItem.PerformClick()
        Assert.StartsWith("RetinaPhoto Viewer", text)
    End Sub

    ''' <summary>Runs Check for Updates against a file holding lines, and what dialog it opened.</summary>
    Private Function UpdateDialogFor(ParamArray lines As String()) As String
        Dim shown As String = Nothing
        WhenShown(Of frm_Update)(Sub(dialog)
                                     shown = dialog.GLabel1.Text & " " & dialog.UpdURL
                                     dialog.btnLater.PerformClick()
                                 End Sub)
        Dim remote As String = Path.GetTempFileName()
        File.WriteAllLines(remote, lines)
        Pump(Function() Not form.CheckUpdate.IsBusy)
        form.updFileRemote = New Uri(remote).AbsoluteUri
        form.CheckForUpdatesToolStripMenuItem.PerformClick()
        Pump(Function() Not form.CheckUpdate.IsBusy)
        Return shown
    End Function

    <Fact>
    Sub NewerVersionOpensTheUpdateDialog()
        Assert.Equal("Update v9.5 is now available http://127.0.0.1:8000/download.html", UpdateDialogFor("9.5", "http://127.0.0.1:8000/download.html"))
    End Sub

    <Fact>
    Sub SameVersionOrOneLineFileOpensNothing()
        Assert.Null(UpdateDialogFor(MySettings.Default.version.ToString(), "http://127.0.0.1:8000/download.html"))
        Assert.Null(UpdateDialogFor("9.5"))
    End Sub

End Class
