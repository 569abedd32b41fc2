Imports System.Reflection
Imports System.Runtime.InteropServices

' The forms share one display, the settings and the clipboard: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the viewer's forms on the test's own thread, the way their message loop would.
''' </summary>
Module Helpers

    ''' <summary>A folder with two images, a .gif that holds text and a text file.</summary>
    Public ReadOnly Pictures As String = MakePictures()

    Private Function MakePictures() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "RetinaViewer.Tests")
        Directory.CreateDirectory(folder)
        Using picture As New Bitmap(40, 30)
            picture.Save(Path.Combine(folder, "a.png"), Imaging.ImageFormat.Png)
            picture.Save(Path.Combine(folder, "b.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        File.WriteAllText(Path.Combine(folder, "c.gif"), "no image")
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "no image")
        Return folder
    End Function

    Function Picture(name As String) As String
        Return Path.Combine(Pictures, name)
    End Function

    ''' <summary>
    ''' The main window's default instance, which frm_Transparency and frm_Update reach too, with
    ''' the update check pointed at a file that is not there.
    ''' </summary>
    Function Home() As RetinaViewer.frm_Home
        Dim form As RetinaViewer.frm_Home = Global.RetinaViewer.My.MyProject.Forms.frm_Home
        form.updFileRemote = New Uri(Picture("none.upd")).AbsoluteUri
        Return form
    End Function

    ''' <summary>Runs the message loop until done holds, five seconds at most.</summary>
    Function Pump(done As Func(Of Boolean)) As Boolean
        Dim timeout As Date = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > timeout
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>
    ''' Once ready holds, act runs from the message loop (a modal dialog blocks the test); after
    ''' five seconds it runs all the same, so that a broken job fails instead of hanging.
    ''' </summary>
    Sub WhenReady(ready As Func(Of Boolean), act As Action)
        Dim timeout As Date = Date.Now.AddSeconds(5)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   If ready() OrElse Date.Now > timeout Then
                                       timer.Dispose()
                                       act()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim shown As Func(Of T) = Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
        WhenReady(Function() shown() IsNot Nothing, Sub()
                                                        If shown() IsNot Nothing Then act(shown())
                                                    End Sub)
    End Sub

    ''' <summary>Starts the program as the system does, and closes its window after five seconds.</summary>
    Sub Start(ParamArray args As String())
        WhenReady(Function() False, AddressOf Home().Close)
        Call New Global.RetinaViewer.My.MyApplication().Run(args)
    End Sub

    ''' <summary>Calls one of a form's private event handlers, as its control's event would.</summary>
    Sub Raise(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    <DllImport("libc")>
    Sub _exit(status As Integer)
    End Sub

    <DllImport("libc")>
    Private Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Function dup2(fd As Integer, target As Integer) As Integer
    End Function

    ''' <summary>
    ''' What the stand-ins print on the process's standard output while act runs, until expected
    ''' shows.
    ''' </summary>
    Function Printed(act As Action, expected As String) As String
        Dim output As String = Path.GetTempFileName()
        Dim text As Func(Of String) = Function()
                                          Using reader As New StreamReader(New FileStream(output, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                                              Return reader.ReadToEnd()
                                          End Using
                                      End Function
        Dim saved As Integer = dup(1)
        Using capture As New FileStream(output, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                act()
                Pump(Function() text().Contains(expected))
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Return text()
    End Function

End Module

''' <summary>
''' Each test starts past the first run with a window that was not maximized, and its main window
''' is disposed after it.
''' </summary>
Public MustInherit Class ViewerTest
    Implements IDisposable

    Private Shared running As Boolean

    ''' <summary>An End in the program would stop the test run with exit code 0: it fails it.</summary>
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If running Then _exit(1)
    End Sub

    Protected Sub New()
        running = True
        Global.RetinaViewer.My.MySettings.Default.firstTime = False
        Global.RetinaViewer.My.MySettings.Default.maximized = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        running = False
        Global.RetinaViewer.My.MyProject.Forms.frm_Home = Nothing
    End Sub

End Class
