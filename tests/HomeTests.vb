Imports RetinaViewer
Imports RetinaViewer.My

''' <summary>
''' The main window's jobs, each run through frm_Home's own handlers and menu items.
''' </summary>
Public Class HomeTests
    Inherits ViewerTest

    ''' <summary>Shows the main window listing the dropped files, as a user's drop does.</summary>
    Private Function Dropped(ParamArray names As String()) As frm_Home
        ' Home hands back the one default instance, so repeated drops in a test all land on the
        ' same window, and its update check is pointed at a file that does not exist.
        Dim form As frm_Home = Home()
        form.Show()
        ' Picture joins each name onto the test folder, but Path.Combine returns a rooted second
        ' part unchanged, so a full path such as the upper-case copy below is passed through as it
        ' is.
        Dim files As New DataObject(DataFormats.FileDrop, names.Select(AddressOf Picture).ToArray())
        ' The event offers every effect and starts at None, so the Copy asserted next can only
        ' have been set by the DragEnter handler.
        Dim e As New DragEventArgs(files, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Raise(form, "frm_Home_DragEnter", e)
        Assert.Equal(DragDropEffects.Copy, e.Effect)
        ' The drop reuses the same arguments that DragEnter accepted, as a real drag would.
        Raise(form, "frm_Home_DragDrop", e)
        Return form
    End Function

    <Fact>
    Sub StartShowsTheFirstRunDialogOnceAndComesBackMaximized()
        ' Both settings are switched on before Start so that the first-run dialog opens and the
        ' window is asked to come back maximized; ViewerTest turns both off for every other test.
        MySettings.Default.firstTime = True
        MySettings.Default.maximized = True
        Dim form As frm_Home = Home()
        Dim welcomed As Object = Nothing, state As Object = Nothing, splash As Object = Nothing
        ' The dialog opens from Home_Load, before the window is mapped: Mono 6.8 on 64 bits reads a
        ' mapped window's WindowState as Normal whatever it is (see the README).
        WhenShown(Of frm_FirstTime)(Sub(dialog)
                                        ' The label text and the window state are captured while
                                        ' the dialog is still open; Done then closes it.
                                        welcomed = dialog.GLabel1.Text
                                        state = form.WindowState
                                        dialog.btnDone.PerformClick()
                                        ' After the dialog, the check waits for the main window to
                                        ' show, reads the splash panel and picture, and closes the
                                        ' window so that Run returns.
                                        WhenReady(Function() form.Visible, Sub()
                                                                                splash = form.pnlSplash.Visible AndAlso form.pbxPhoto.Image IsNot Nothing
                                                                                form.Close()
                                                                            End Sub)
                                    End Sub)
        ' Start runs the program's own message loop, and the callbacks queued above fire inside
        ' it; it returns once the main window closes, or after Start's own five-second close.
        Start()
        Assert.Equal("Welcome to RetinaPhoto Viewer", welcomed)
        Assert.Equal(FormWindowState.Maximized, state)
        Assert.Equal(True, splash)
        Assert.False(MySettings.Default.firstTime)
    End Sub

    <Fact>
    Sub ImageOnTheCommandLineIsListedAndShown()
        ' The bare name b.jpg given to Start is then found in the test folder.
        Directory.SetCurrentDirectory(Pictures)
        Dim form As frm_Home = Home()
        Dim loading As Object = Nothing, title As Object = Nothing, path As Object = Nothing, listed As Object = Nothing, enabled As Object = Nothing
        WhenReady(Function() form.Visible, Sub() loading = form.pbxLoading.Visible AndAlso form.lblStatus.Visible)
        ' The title leaving its default marks the moment the image has been shown.
        WhenReady(Function() form.Text <> "RetinaPhoto Viewer", Sub()
                                                                    title = form.Text
                                                                    ' The list is sorted before comparing, so only its
                                                                    ' contents are checked; notes.txt is absent but
                                                                    ' c.gif is present.
                                                                    listed = form.ListBox1.Items.Cast(Of String)().OrderBy(Function(item) item).ToArray()
                                                                    ' The 1-based position is masked: with b.jpg at
                                                                    ' index 1, "(2 \ 3) …" becomes "(i \ 3) …", whatever
                                                                    ' order the list holds.
                                                                    path = form.lblPath.Text.Replace("(" & form.ListBox1.SelectedIndex + 1 & " \ ", "(i \ ")
                                                                    enabled = form.CopyToClipboardToolStripMenuItem.Enabled AndAlso form.SetAsWallpaperToolStripMenuItem.Enabled AndAlso form.ShowInExplorerToolStripMenuItem.Enabled
                                                                    form.Close()
                                                                End Sub)
        Start("b.jpg")
        Assert.Equal(True, loading)
        Assert.Equal("Retina Photo - b.jpg", title)
        Assert.Equal({Picture("a.png"), Picture("b.jpg"), Picture("c.gif")}, listed)
        Assert.Equal("(i \ 3) " & Picture("b.jpg"), path)
        Assert.Equal(True, enabled)
    End Sub

    <Fact>
    Sub OpenImageReplacesTheListAndShowsTheChosenImage()
        Dim form As frm_Home = Dropped("b.jpg")
        ' Mono's dialog deadlocks when Open is clicked while it still makes thumbnails of the
        ' folder's images, so it opens on a folder without any.
        form.OpenPhoto.InitialDirectory = Directory.CreateDirectory(Picture("empty")).FullName
        ' The open-file dialog is modal and blocks FileToolStripMenuItem's click, so its path is
        ' typed and Open pressed from the message loop once a second form exists.
        WhenReady(Function() Application.OpenForms.Count > 1, Sub()
                                                                  Dim dialog As Form = Application.OpenForms.Cast(Of Form)().First(Function(open) open IsNot form)
                                                                  ' Only an editable box of exactly the ComboBox type
                                                                  ' is picked, which leaves out any derived or
                                                                  ' list-style boxes in the dialog.
                                                                  dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = Picture("a.png")
                                                                  dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
                                                              End Sub)
        form.FileToolStripMenuItem.PerformClick()
        Assert.True(Pump(Function() form.Text = "Retina Photo - a.png"))
        ' Three items are the test folder's listing, as in the command-line test, not the single
        ' dropped file.
        Assert.Equal(3, form.ListBox1.Items.Count)
        Assert.Equal(Picture("a.png"), form.ListBox1.SelectedItem)
    End Sub

    <Fact>
    Sub DroppedImageFilesAreListedAndTheFirstIsShown()
        ' The copy overwrites any copy left by an earlier run.
        Dim upper As String = Path.Combine(Path.GetTempPath(), "B.JPG")
        File.Copy(Picture("b.jpg"), upper, True)
        Dim form As frm_Home = Dropped("notes.txt", upper, "a.png")
        ' The text file is skipped, drop order is kept, and an upper-case extension counts as an
        ' image.
        Assert.Equal({upper, Picture("a.png")}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("Retina Photo - B.JPG", form.Text)
        ' A drop with no image in it empties the list: Set As Wallpaper then has nothing to hand on.
        Dropped("notes.txt")
        form.SetAsWallpaperToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Sub ArrowKeysStepThroughTheListAndStopAtTheEndsAndEscCloses()
        Dim form As frm_Home = Dropped("a.png", "b.jpg")
        Dim press = Sub(key As Keys) Raise(form, "Home_KeyDown", New KeyEventArgs(key))
        press(Keys.Right)
        Assert.Equal("Retina Photo - b.jpg", form.Text)
        ' A second Right on the last item leaves the selection at index 1.
        press(Keys.Right)
        Assert.Equal(1, form.ListBox1.SelectedIndex)
        press(Keys.Left)
        ' Three Lefts from index 1 show that the extra presses stop at index 0.
        press(Keys.Left)
        press(Keys.Left)
        Assert.Equal("Retina Photo - a.png", form.Text)
        Assert.Equal(0, form.ListBox1.SelectedIndex)
        press(Keys.Escape)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Sub FileThatIsNoImageShowsTheErrorAndTheSplash()
        ' c.gif has an image extension but holds text, so it is listed and then fails to load.
        Dim form As frm_Home = Dropped("c.gif")
        Assert.Equal("Unsupported File. ERROR_0145", form.lblPath.Text)
        Assert.True(form.pnlSplash.Visible)
        Assert.Null(form.BackgroundImage)
    End Sub

    <Fact>
    Sub DoubleClickGoesFullScreenAndBack()
        Dim form As frm_Home = Dropped("a.png")
        Raise(form, "Home_DoubleClick", EventArgs.Empty)
        Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, form.Size)
        ' The second double-click restores the border and sizes the window to the screen's working
        ' area.
        Raise(form, "Home_DoubleClick", EventArgs.Empty)
        Assert.Equal(FormBorderStyle.Sizable, form.FormBorderStyle)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, form.Size)
    End Sub

    <Fact>
    Sub ExitSavesTheMaximizedStateAndDeletesTheUpdateFile()
        Dim form As frm_Home = Home()
        ' A window that is not mapped, whose WindowState Mono reads right (see the first test).
        Assert.NotEqual(IntPtr.Zero, form.Handle)
        form.WindowState = FormWindowState.Maximized
        ' A local update file is written first so that Exit can be seen to remove it.
        File.WriteAllText(form.updFileLocal, "2.0")
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(MySettings.Default.maximized)
        Assert.False(File.Exists(form.updFileLocal))
    End Sub

End Class
