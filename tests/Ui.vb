Imports System.Collections.Concurrent
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms the way it runs them itself. The default form instances (Mainform,
''' GaleriaForm, VisualizarBMP) are kept one set per thread, so every test body runs on the same
''' thread; modal windows that the code opens are answered from a timer while they are open.
''' </summary>
Friend Module Ui
    Private ReadOnly Jobs As New BlockingCollection(Of Action)()
    Private ReadOnly UiThread As Thread = StartThread()

    ''' <summary>The text of each message box answered in the last Answering call, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>The folder that holds the files this run writes; it is removed when the run ends.</summary>
    Private ReadOnly Folder As String = MakeFolder()

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each job As Action In Jobs.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Function MakeFolder() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "CharitemmakerVX.Tests." & Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(path)
        ' Mono's file dialogs open next in the folder kept in its settings, and on a missing
        ' folder they fall back to a Desktop that may not exist, with a message. The folder they
        ' opened in before the run is put back once this one is gone.
        Dim settings As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")
        Dim before As Object = settings.GetMethod("GetValue").Invoke(Nothing, {"FileDialog", "LastFolder"})
        Dim remove As EventHandler =
            Sub()
                If Not IO.Directory.Exists(path) Then Return
                IO.Directory.Delete(path, True)
                settings.GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", If(before, IO.Path.GetTempPath())})
            End Sub
        AddHandler AppDomain.CurrentDomain.DomainUnload, remove
        AddHandler AppDomain.CurrentDomain.ProcessExit, remove
        Return path
    End Function

    ''' <summary>A path for a new file in this run's folder.</summary>
    Function NewPath(extension As String) As String
        Return IO.Path.Combine(Folder, Guid.NewGuid().ToString() & extension)
    End Function

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Jobs.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Opens the main window afresh, as the program starts with these arguments.</summary>
    Function StartMainform(ParamArray args() As String) As Mainform
        Dim app As Object = Char_item_maker_VX.My.MyProject.Application
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).
            SetValue(app, New ReadOnlyCollection(Of String)(args))
        Char_item_maker_VX.My.MyProject.Forms.Mainform = Nothing
        Dim form As Mainform = Char_item_maker_VX.My.MyProject.Forms.Mainform
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Function Cell(form As Mainform, number As Integer) As PictureBox
        Return CType(GetType(Mainform).GetProperty("frame_" & number, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), PictureBox)
    End Function

    ''' <summary>Clicks a control as the mouse does: its Click event, or LinkClicked for a link.</summary>
    Sub Click(target As Control)
        If TypeOf target Is LinkLabel Then
            Dim link As LinkLabel = CType(target, LinkLabel)
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(target, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>
    ''' Runs body; each time a modal window comes on top, it gets the next answer, and the same
    ''' answer again every second while it stays: a window may not be ready for it at first (see
    ''' Give). A window left without an answer, or still there 30 seconds on, is closed, and the
    ''' test fails naming it.
    ''' </summary>
    Sub Answering(body As Action, ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim current As Form = Nothing
        Dim answer As Action(Of Form) = Nothing
        Dim ticksOnTop As Integer = 0
        Dim failure As String = Nothing
        Messages.Clear()
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                    If top IsNot current Then
                        current = top
                        answer = Nothing
                        ticksOnTop = 0
                    End If
                    ticksOnTop += 1
                    If top Is Nothing OrElse ticksOnTop Mod 20 <> 5 Then Return
                    If ticksOnTop = 5 Then
                        Dim text As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(top)))
                        If pending.Count > 0 Then
                            answer = pending.Dequeue()
                        ElseIf failure Is Nothing Then
                            failure = "a window opened that the test did not expect: """ & top.Text & """"
                        End If
                    ElseIf ticksOnTop > 600 AndAlso failure Is Nothing Then
                        failure = "the window """ & top.Text & """ did not take its answer"
                    End If
                    Dim given As Action(Of Form) = If(failure Is Nothing, answer, Sub(window) window.Close())
                    top.BeginInvoke(Sub() Give(top, given))
                End Sub
            timer.Start()
            body()
            timer.Stop()
        End Using
        If failure IsNot Nothing Then Assert.Fail(failure)
        Assert.Empty(pending)
    End Sub

    ''' <summary>
    ''' Gives a window its answer. While a Mono file dialog draws the pictures of its folder, each
    ''' picture waits for this thread under a lock that closing the dialog takes too, so an answer
    ''' given then would hang both; it waits for the next turn unless this thread gets that lock.
    ''' </summary>
    Private Sub Give(window As Form, answer As Action(Of Form))
        Dim hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim view As Control = Controls(window).FirstOrDefault(Function(c) c.GetType().Name = "MWFFileView")
        Dim pictures As Object = view?.GetType().GetField("thumbCreator", hidden).GetValue(view)
        Dim lock As Object = If(pictures?.GetType().GetField("lockobject", hidden).GetValue(pictures), New Object())
        If Not Monitor.TryEnter(lock) Then Return
        Try
            answer(window)
        Finally
            Monitor.Exit(lock)
        End Try
    End Sub

    ''' <summary>An answer that presses the button with this caption.</summary>
    Function Press(caption As String) As Action(Of Form)
        Return Sub(window) Controls(window).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Function

    ''' <summary>An answer to a file dialog: types the file name, then presses the button.</summary>
    Function ChooseFile(path As String, caption As String) As Action(Of Form)
        Return Sub(window)
                   Controls(window).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Press(caption)(window)
               End Sub
    End Function

    Private Iterator Function Controls(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each descendant As Control In Controls(child)
                Yield descendant
            Next
        Next
    End Function

    ''' <summary>Writes a 32×32 PNG of one colour to a new file and gives its path.</summary>
    Function ImageFile(colour As Color) As String
        Dim path As String = NewPath(".png")
        Using bmp As New Bitmap(32, 32)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(colour)
            End Using
            bmp.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    Function Colour(image As Object, x As Integer, y As Integer) As Integer
        Return CType(image, Bitmap).GetPixel(x, y).ToArgb()
    End Function
End Module
