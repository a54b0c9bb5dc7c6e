''' <summary>
''' Runs each test as the program runs: its own main window (the default instance that its dialogs
''' read) on a UI thread of its own, driven through menus, buttons, real keys and dialogs.
''' </summary>
Friend Module Ui

    Friend Sub WithMainForm(ByVal body As Action(Of TextSorter.TextSorter))
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                ' My.Forms is per thread, so each test gets a new main window.
                Dim form As TextSorter.TextSorter = TextSorter.My.MyProject.Forms.TextSorter
                Try
                    ' Form1_Load opens the test runner's own arguments as files, and says so of each
                    ' it can't open: close those boxes, then start empty, in single-file mode.
                    Dim unreadable As New Windows.Forms.Timer With {.Interval = 50}
                    AddHandler unreadable.Tick, Sub() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "ファイルを開く")?.Close()
                    unreadable.Start()
                    form.Show()
                    unreadable.Dispose()
                    form.ClearButton.PerformClick()
                    form.PluralFileCheckBox.Checked = False
                    body(form)
                Catch ex As Exception
                    failure = ex
                Finally
                    form.Dispose()
                End Try
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(30000) Then Throw New TimeoutException("the window did not answer within 30 s")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString, failure)
    End Sub

    ''' <summary>
    ''' Answers the next dialog of type T, and of the given title when one is given, that the
    ''' program shows, once it is up. Fill clicks the dialog's own button; should it fail, the dialog
    ''' is closed so the test can go on and fail. A timer looks for it, since its ticks, unlike
    ''' Application.Idle, also reach a dialog that was opened by a key while Application.DoEvents ran.
    ''' </summary>
    Friend Sub Answer(Of T As Form)(ByVal fill As Action(Of T), Optional ByVal title As String = Nothing)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub(sender, e)
                For Each f As Form In Application.OpenForms
                    Dim d As T = TryCast(f, T)
                    If d IsNot Nothing AndAlso d.Visible AndAlso Not TypeOf f Is TextSorter.TextSorter _
                        AndAlso (title Is Nothing OrElse d.Text = title) Then
                        timer.Dispose()
                        Try
                            fill(d)
                        Catch ex As Exception
                            d.Close()
                        End Try
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next open or save dialog: types the path into its file name box and clicks its
    ''' Open or Save button. The name the dialog offered goes into offered, when given.
    ''' </summary>
    Friend Sub ChooseFile(ByVal path As String, Optional ByVal offered As List(Of String) = Nothing)
        Answer(Of Form)(
            Sub(d)
                If offered IsNot Nothing Then offered.Add(d.ActiveControl.Text)
                d.ActiveControl.Text = path
                CType(d.AcceptButton, Button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs xdotool, which gives real X input as a user's keyboard and mouse do, and returns what
    ''' it printed once it is done. xdotool stops with BadWindow when a window that this process
    ''' closes goes while it walks the window tree; it is then run again.
    ''' </summary>
    Friend Function Xdo(ByVal args As String) As String
        Dim xdotool As Process = XdoStart(args)
        Dim output As String = WaitFor(xdotool)
        If xdotool.StandardError.ReadToEnd().Contains("BadWindow") Then Return Xdo(args)
        Return output
    End Function

    Friend Function XdoStart(ByVal args As String) As Process
        Return Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
    End Function

    ''' <summary>
    ''' Keeps the windows of this thread answering until xdotool is done, and a moment longer for
    ''' the input it gave to arrive.
    ''' </summary>
    Friend Function WaitFor(ByVal xdotool As Process) As String
        Dim waited As New Stopwatch
        waited.Start()
        Do Until xdotool.WaitForExit(10)
            Application.DoEvents()
            If waited.ElapsedMilliseconds > 15000 Then
                xdotool.Kill()
                Throw New TimeoutException("xdotool " & xdotool.StartInfo.Arguments)
            End If
        Loop
        For i As Integer = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
        Return xdotool.StandardOutput.ReadToEnd().Trim()
    End Function

    ''' <summary>
    ''' Starts the program itself, as its users do, and returns it once its window is up and has
    ''' the keyboard focus. The window is looked up again a second after it first shows, as Mono
    ''' may replace it while the program starts.
    ''' </summary>
    Friend Function StartProgram(ByVal ParamArray files() As String) As Process
        Dim exe As String = GetType(TextSorter.TextSorter).Assembly.Location
        Dim program As Process = Process.Start("mono", String.Join(" ", {exe}.Concat(files).Select(Function(a) """" & a & """")))
        Dim window As String = "search --sync --onlyvisible --pid " & program.Id & " --name ^TextSorter$"
        Xdo(window & " sleep 1 " & window & " windowfocus --sync")
        Return program
    End Function

    ''' <summary>
    ''' Gives the form the keyboard focus and presses keys, such as "ctrl+s" or "Escape".
    ''' </summary>
    Friend Sub Press(ByVal form As Form, ByVal keys As String)
        Xdo("windowfocus --sync " & form.Handle.ToString)
        ' Mono can leave no control focused after a file dialog closes; keys then reach nothing
        ' until the user clicks into the window. Focusing the form stands for that click.
        If Not form.ContainsFocus Then form.Focus()
        Xdo("key " & keys)
    End Sub

    ''' <summary>
    ''' Another program's drag, such as a file manager's: presses the left button outside the list,
    ''' moves to the target point, "x y", and releases there, dragging data.
    ''' </summary>
    Friend Sub DragFromElsewhere(ByVal form As TextSorter.TextSorter, ByVal data As Object, ByVal target As String)
        Xdo("mousemove " & PointOf(form.MsgLabel) & " mousedown 1")
        Dim drag As Process = XdoStart("sleep 0.3 mousemove " & target & " sleep 0.3 mousemove_relative 0 1 sleep 0.3 mouseup 1")
        form.MsgLabel.DoDragDrop(data, DragDropEffects.All)
        WaitFor(drag)
    End Sub

    ''' <summary>
    ''' The screen point, as "x y", in the middle of the list's line at index.
    ''' </summary>
    Friend Function LinePoint(ByVal form As TextSorter.TextSorter, ByVal index As Integer) As String
        Dim r As Rectangle = form.TextListBox.GetItemRectangle(index)
        Dim p As Point = form.TextListBox.PointToScreen(New Point(r.X + 10, r.Y + r.Height \ 2))
        Return p.X & " " & p.Y
    End Function

    ''' <summary>
    ''' The screen point, as "x y", in the middle of a control.
    ''' </summary>
    Friend Function PointOf(ByVal control As Control) As String
        Dim p As Point = control.PointToScreen(New Point(control.Width \ 2, control.Height \ 2))
        Return p.X & " " & p.Y
    End Function

    Friend Function Lines(ByVal form As TextSorter.TextSorter) As String()
        Return form.TextListBox.Items.Cast(Of String)().ToArray()
    End Function

    Friend Sub SetLines(ByVal form As TextSorter.TextSorter, ByVal ParamArray lines() As String)
        form.TextListBox.Items.Clear()
        form.TextListBox.Items.AddRange(lines)
    End Sub

    ''' <summary>
    ''' Writes a text file of the given name in a new temporary folder and returns its path.
    ''' </summary>
    Friend Function TempFile(ByVal name As String, ByVal ParamArray lines() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

End Module
