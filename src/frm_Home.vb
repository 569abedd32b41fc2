' A picture viewer form that lists image files in ListBox1 and shows the selected one as the
' form's background image. The list is filled either from the folder of a file chosen in the open
' dialog or from files dropped on the form. photoURL is shared state: it is set by the open dialog
' and by each successful selection, then read by GetFileList, tmrLoad and the Explorer command.
' Short one-shot timers hide the loading indicator and restore the cursor after a change. At load,
' and from the menu, the CheckUpdate worker downloads a two-line update file into the temp folder
' and hands its contents to the UI thread, which compares versions and may show the update dialog.
Imports Microsoft.VisualBasic.FileIO

Public Class frm_Home

    ''' <summary>
    ''' These are the Win32 action code and flag passed to SystemParametersInfo. Together they set
    ''' the desktop wallpaper and write the change to the user profile so it lasts.
    ''' </summary>
    Private Const SPI_SETDESKWALLPAPER = 20
    Private Const SPIF_UPDATEINIFILE = &H1

    ''' <summary>
    ''' Temp file that receives the downloaded update info. CheckUpdate_DoWork writes and reads it,
    ''' and FormClosing deletes it.
    ''' </summary>
    Public updFileLocal As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\updating.txt"
    Public updFileRemote As String = My.Settings.updFileRemote
    ''' <summary>
    ''' updLine and updURL are the first and second lines of the update file. They are written on
    ''' the worker thread and read in CheckUpdate_ProgressChanged on the UI thread.
    ''' </summary>
    Public updLine As String
    Public photoURL As String
    Public updURL As String
    ''' <summary>
    ''' The ANSI entry point is used, so the wallpaper path in lpvParam is marshaled as an ANSI
    ''' string.
    ''' </summary>
    Private Declare Function SystemParametersInfo _
    Lib "user32" _
    Alias "SystemParametersInfoA" _
    (ByVal uAction As Integer, _
    ByVal uParam As Integer, _
    ByVal lpvParam As String, _
    ByVal fuWinIni As Integer) _
    As Integer

    ''' <summary>
    ''' The list is cleared and refilled with only the dropped paths whose lower-cased extension is
    ''' in the image set. If nothing matches, the list stays empty and the current background
    ''' remains. Setting SelectedIndex to 0 selects the first match, which loads it through
    ''' SelectedIndexChanged. Any error here is swallowed.
    ''' </summary>
    Private Sub frm_Home_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Try
            ListBox1.Items.Clear()
            Dim imagesList() As String
            imagesList = e.Data.GetData(DataFormats.FileDrop)
            For Each fPath As String In imagesList
                Dim lowerPath As String = fPath.ToLower
                If lowerPath.EndsWith(".png") Or _
                    lowerPath.EndsWith(".jpg") Or _
                    lowerPath.EndsWith(".jpeg") Or _
                    lowerPath.EndsWith(".jpe") Or _
                    lowerPath.EndsWith(".tif") Or _
                    lowerPath.EndsWith(".tiff") Or _
                    lowerPath.EndsWith(".bmp") Or _
                    lowerPath.EndsWith(".gif") Or _
                    lowerPath.EndsWith(".retina") Then
                    ListBox1.Items.Add(fPath)
                    ListBox1.SelectedIndex = 0
                End If
            Next
        Catch

        End Try
    End Sub

    Private Sub frm_Home_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        ' The Copy effect is granted only for file drops; any other data keeps the effect at None,
        ' so DragDrop is not raised.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    'RENDERING AREA
    '################################################################################################################

    Private Sub Home_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Restores the window state that FormClosing saved on the previous run.
        If My.Settings.maximized = True Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        pnlSplash.Dock = DockStyle.Fill

        ' photoURL is public, so it may be set before the form loads. VB treats Nothing as equal
        ' to "", so when it is unset the list stays empty and the full-size splash panel shows.
        If photoURL <> "" Then
            GetFileList()
        End If

        Me.BringToFront()

        ' The first-run dialog is modal, and the cleared flag persists through the Settings.Save
        ' call in FormClosing.
        If My.Settings.firstTime = True Then
            frm_FirstTime.ShowDialog()
            My.Settings.firstTime = False
        End If

        CheckUpdate.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Saves whether the window was maximized and removes the temp update file. All errors are
    ''' ignored so that closing continues.
    ''' </summary>
    Private Sub Home_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Me.WindowState = FormWindowState.Maximized Then
                My.Settings.maximized = True
            Else
                My.Settings.maximized = False
            End If
            My.Settings.Save()
            If System.IO.File.Exists(updFileLocal) Then
                System.IO.File.Delete(updFileLocal)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stops itself, so each start gives one delayed reset of the indicator and cursor.
    ''' </summary>
    Private Sub tmrTimeout_Tick(sender As Object, e As EventArgs) Handles tmrTimeout.Tick
        pbxLoading.Hide()
        tmrTimeout.Stop()
        Me.Cursor = Cursors.Default
    End Sub

    'SHORTCUTS AREA
    '################################################################################################################

    Private Sub Home_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Alt Then Exit Sub

        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If

        ' Past the last item, the new index equals Items.Count, which throws; the catch keeps the
        ' last item selected. For example, with 5 items, moving from index 4 to 5 throws. With an
        ' empty list, moving from -1 to 0 throws as well.
        If e.KeyCode = Keys.Right Then
            Try
                ListBox1.SelectedIndex += 1
            Catch ex As Exception
            End Try
            Exit Sub
        End If

        If e.KeyCode = Keys.Left Then
            Try
                ' At the first item the selection stays, so stepping stops there.
                If ListBox1.SelectedIndex > 0 Then ListBox1.SelectedIndex -= 1
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Toggles between borderless full screen and a sizable window sized to the working area, which
    ''' excludes the taskbar. The state is switched to Normal first, because a maximized window
    ''' would ignore the new size.
    ''' </summary>
    Private Sub Home_DoubleClick(sender As Object, e As EventArgs) Handles MyBase.DoubleClick
        My.Settings.Save()
        If Me.FormBorderStyle = FormBorderStyle.Sizable Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.None
            Me.Size = New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
            Me.Location = New Point(0, 0)
            Me.BringToFront()
            Me.Activate()

        Else
            Me.FormBorderStyle = FormBorderStyle.Sizable
            Me.Size = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
            Me.Location = New Point(0, 0)
        End If
    End Sub

    'CONTEXT MENU AND FREE SPACE
    '################################################################################################################
    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
        ' A confirmed choice replaces the list with the image files from that file's folder.
        If OpenPhoto.ShowDialog() = DialogResult.OK Then
            photoURL = OpenPhoto.FileName
            If photoURL <> "" Then
                ListBox1.Items.Clear()
                GetFileList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds every file in photoURL's folder that has an image extension, stored as a full path;
    ''' callers clear the list first. It then shows the indicator and starts tmrLoad, whose tick
    ''' selects photoURL and so displays the chosen file. If the folder cannot be read, the error is
    ''' swallowed and the indicator is not shown.
    ''' </summary>
    Sub GetFileList()
        Try
            Dim imageFolder As String = System.IO.Path.GetDirectoryName(photoURL)
            Dim imagesDirInfo As New System.IO.DirectoryInfo(imageFolder)
            Dim imageFiles() As System.IO.FileInfo = imagesDirInfo.GetFiles()
            Dim fname As System.IO.FileInfo
            Dim fpath As String

            For Each fname In imageFiles
                fpath = fname.ToString.ToLower
                If fpath.EndsWith(".png") Or _
                    fpath.EndsWith(".jpg") Or _
                    fpath.EndsWith(".jpeg") Or _
                    fpath.EndsWith(".jpe") Or _
                    fpath.EndsWith(".tif") Or _
                    fpath.EndsWith(".tiff") Or _
                    fpath.EndsWith(".bmp") Or _
                    fpath.EndsWith(".gif") Or _
                    fpath.EndsWith(".retina") Then
                    ListBox1.Items.Add(System.IO.Path.Combine(imageFolder, fname.ToString))
                End If
            Next

            pbxLoading.Show()
            Me.Cursor = Cursors.AppStarting
            tmrLoad.Start()

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A successful load replaces the background and only then updates photoURL. The counter is
    ''' one-based: the third of 12 items shows "(3 \ 12) path". The context commands stay disabled
    ''' until the first image loads.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedItem IsNot Nothing AndAlso ListBox1.SelectedItem.ToString <> "" Then
            Try
                Me.BackgroundImage = New Bitmap(ListBox1.SelectedItem.ToString)
                photoURL = ListBox1.SelectedItem.ToString
                Me.Text = "Retina Photo - " & My.Computer.FileSystem.GetName(ListBox1.SelectedItem.ToString)
                lblPath.Text = "(" & ListBox1.SelectedIndex + 1 & " \ " & ListBox1.Items.Count & ") " & ListBox1.SelectedItem.ToString
                pbxLoading.Show()
                tmrChange.Start()
                Me.BringToFront()
                Me.Cursor = Cursors.AppStarting
                pnlSplash.Hide()
                CopyToClipboardToolStripMenuItem.Enabled = True
                ShowInExplorerToolStripMenuItem.Enabled = True
                SetAsWallpaperToolStripMenuItem.Enabled = True
                TransparencyToolStripMenuItem.Enabled = True
            Catch
                ' If the Bitmap cannot be built, the splash panel returns behind the error label
                ' and the background is cleared. photoURL keeps the last good image.
                pnlSplash.Show()
                pnlSplash.SendToBack()
                lblPath.Show()
                lblPath.BringToFront()
                lblPath.Text = "Unsupported File. ERROR_0145" 'ERROR_0145: File extension is not a valid image file
                Me.BackgroundImage = Nothing
                Me.Refresh()
            End Try
        End If

    End Sub

    'TIMERS AREA
    '################################################################################################################

    Private Sub tmrLoad_Tick(sender As Object, e As EventArgs) Handles tmrLoad.Tick
        ' Stops itself and selects the item equal to photoURL, which loads it through
        ' SelectedIndexChanged. The 500 ms interval applies to every later start.
        Try
            pbxLoading.Hide()
            tmrLoad.Stop()
            Me.Cursor = Cursors.Default
            ListBox1.SelectedItem = photoURL
            tmrLoad.Interval = 500
            pnlSplash.Hide()
        Catch

        End Try
    End Sub

    Private Sub TransparencyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransparencyToolStripMenuItem.Click
        frm_Transparency.Show(Me)
    End Sub

    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Try
            ' With no background image the call fails and the error is ignored.
            Clipboard.SetDataObject(Me.BackgroundImage)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        frm_About.ShowDialog()
    End Sub

    Private Sub ShowInExplorerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowInExplorerToolStripMenuItem.Click
        ' The folder comes from photoURL, the shown image.
        Dim setPath As String = IO.Path.GetDirectoryName(photoURL)
        ' The folder is quoted so a path with spaces reaches Explorer as a single argument.
        Process.Start("explorer.exe", """" & setPath & """")
    End Sub

    Private Sub tmrChange_Tick(sender As Object, e As EventArgs) Handles tmrChange.Tick
        pbxLoading.Hide()
        tmrChange.Stop()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' RunWorkerAsync throws while a check is still running, so a repeated click is ignored.
        Try
            CheckUpdate.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected file's path to SystemParametersInfo; its return value is not checked.
    ''' tmrLoad is reused to show the indicator briefly, and it reselects photoURL, which is already
    ''' the selection.
    ''' </summary>
    Private Sub SetAsWallpaperToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetAsWallpaperToolStripMenuItem.Click
        Dim sImageAsStr As String
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        sImageAsStr = ListBox1.SelectedItem.ToString()
        SystemParametersInfo(SPI_SETDESKWALLPAPER, _
            0, sImageAsStr, _
            SPIF_UPDATEINIFILE)
        pbxLoading.Show()
        tmrLoad.Start()
    End Sub

    'Help Menu
    Private Sub DonateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonateToolStripMenuItem.Click
        Dim helpLink As String = "http://meldanex.example"
        ' Starting a process with an address opens it in the default browser; the form then
        ' closes.
        System.Diagnostics.Process.Start(helpLink)
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub pbxLoading_VisibleChanged(sender As Object, e As EventArgs) Handles pbxLoading.VisibleChanged
        ' The status label follows the loading indicator, but it appears only when the list has
        ' items.
        If pbxLoading.Visible = True Then
            If ListBox1.Items.Count > 0 Then
                lblStatus.Show()
            End If
        Else
            lblStatus.Hide()
        End If
    End Sub

    'UPDATE AREA
    '################################################################################################################
    Private Sub CheckUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles CheckUpdate.DoWork
        ' Runs on a worker thread and does not touch controls. If the file has fewer than two
        ' lines, ReadLine returns Nothing and ToString throws; the catch then skips the report, so
        ' no dialog appears.
        Try
            Dim wClientUpdate As New Net.WebClient
            Dim addressURL As New Uri(updFileRemote)
            wClientUpdate.DownloadFile(addressURL, updFileLocal)
            If System.IO.File.Exists(updFileLocal) Then
                Using fileReader As New System.IO.StreamReader(updFileLocal)
                    updLine = fileReader.ReadLine.ToString
                    updURL = fileReader.ReadLine.ToString
                End Using
                ' ReportProgress moves control to the UI thread; the value 50 only triggers
                ' ProgressChanged.
                CheckUpdate.ReportProgress(50)
            End If
        Catch

        End Try
    End Sub

    Private Sub CheckUpdate_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles CheckUpdate.ProgressChanged
        ' Val reads the leading number of the first line, so "2.1" gives 2.1, and text with no
        ' number gives 0, which shows no dialog. The update dialog is modal, with this form as its
        ' owner.
        If Val(updLine) > My.Settings.version Then
            frm_Update.UpdURL = updURL
            frm_Update.GLabel1.Text = "Update v" & updLine & " is now available"
            frm_Update.ShowDialog(Me)
            CheckUpdate.CancelAsync()
        End If
    End Sub

End Class
