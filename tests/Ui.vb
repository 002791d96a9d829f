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
    ''' Runs body; each time a modal window comes on top, it gets the next answer. A window
    ''' left without an answer is closed, and the test fails.
    ''' </summary>
    Sub Answering(body As Action, ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim current As Form = Nothing
        Dim ticksOnTop As Integer = 0
        Dim unexpected As Boolean = False
        Messages.Clear()
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                    If top IsNot current Then
                        current = top
                        ticksOnTop = 0
                    End If
                    ' A window is answered once, after it has stayed on top for a while: a file
                    ' dialog is still filling itself in when it first shows.
                    ticksOnTop += 1
                    If top Is Nothing OrElse ticksOnTop <> 5 Then Return
                    Dim text As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(top)))
                    If pending.Count = 0 Then
                        unexpected = True
                        top.BeginInvoke(New Action(AddressOf top.Close))
                    Else
                        Dim answer As Action(Of Form) = pending.Dequeue()
                        top.BeginInvoke(Sub() answer(top))
                    End If
                End Sub
            timer.Start()
            body()
            timer.Stop()
        End Using
        Assert.False(unexpected, "a window opened that the test did not expect")
        Assert.Empty(pending)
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

    ''' <summary>Writes a 32×32 PNG of one colour to a new temporary file and gives its path.</summary>
    Function ImageFile(colour As Color) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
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
