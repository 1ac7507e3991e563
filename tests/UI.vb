Imports System.Threading
Imports System.Runtime.ExceptionServices
Imports PESLib.Player

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: each test runs on its own STA thread (so it gets its own My.Forms default
''' instances), and the program's modal dialogs are answered from a queue as a user would.
''' </summary>
Friend Module UI

    ''' <summary>Answers for the next dialogs, in order: a path for a file dialog (Nothing
    ''' cancels it), or what is done in the next modal form of a given type (see Answer).</summary>
    Friend Answers As New Queue(Of Object)
    ''' <summary>Captions and texts of the message boxes shown, "caption: text".</summary>
    Friend Messages As New List(Of String)

    Friend Sub Run(test As Action)
        Answers.Clear()
        Messages.Clear()
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Dim poll As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler poll.Tick, AddressOf AnswerDialog
                poll.Start()
                Try
                    test()
                Catch ex As Exception
                    failure = ex
                End Try
                poll.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    f.Dispose()
                Next
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        If Not worker.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the UI thread hangs")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Dim text = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))).FirstOrDefault()
                    Messages.Add(f.Text & ": " & text)
                    f.Close()
                Case "DialogForm"
                    Dim path = CStr(Answers.Dequeue())
                    Dim all = AllControls(f)
                    If path IsNot Nothing Then all.Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
                    CType(all.First(Function(c) TypeOf c Is Button AndAlso c.Text = If(path Is Nothing, "Cancel", "Open")), Button).PerformClick()
                Case Else
                    Dim answer = If(Answers.Count = 0, Nothing, TryCast(Answers.Peek(), Tuple(Of Type, Action(Of Form))))
                    If answer Is Nothing OrElse answer.Item1 IsNot f.GetType() Then Continue For
                    Answers.Dequeue()
                    ' Posted, so a dialog the action opens still gets its answer from the next tick.
                    f.BeginInvoke(answer.Item2, f)
            End Select
            Return
        Next
    End Sub

    ''' <summary>Queues what the user does in the next modal form of type T.</summary>
    Friend Sub Answer(Of T As Form)(action As Action(Of T))
        Answers.Enqueue(Tuple.Create(GetType(T), New Action(Of Form)(Sub(f) action(CType(f, T)))))
    End Sub

    Friend Function AllControls(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(AllControls(c))
        Next
        Return found
    End Function

    ''' <summary>A private member of the program's form, by name (handlers and fields).</summary>
    Friend Function Member(target As Object, name As String) As Object
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        Dim field = target.GetType().GetField(name, flags)
        If field IsNot Nothing Then Return field.GetValue(target)
        Return target.GetType().GetProperty(name, flags).GetValue(target)
    End Function

    ' ------------------------------------------------------------------ option file

    ''' <summary>Size of the generated option file: the last of the 17 league records ends here.</summary>
    Friend Const EditBinSize As Integer = 3235544 + 17 * 153

    Friend Function Record(k As Integer) As Integer
        Return 690 + k * 228
    End Function

    ''' <summary>Writes into a window of the file through the PESLib classes, as the program does.</summary>
    Friend Sub Poke(data As Byte(), offset As Integer, length As Integer, write As Action)
        Dim window(length - 1) As Byte
        Buffer.BlockCopy(data, offset, window, 0, length)
        Dim current As New Player(window)
        write()
        Buffer.BlockCopy(window, 0, data, offset, length)
    End Sub

    ''' <summary>An EDIT.bin in a new temp folder: player k is named "Player k" with rating
    ''' 40 + k Mod 50 and age ageBase + k Mod 15, except player 5, who has no name; English team
    ''' slot t is named "Team t".</summary>
    Friend Function MakeEditBin(Optional ageBase As Integer = 20) As String
        Dim data(EditBinSize - 1) As Byte
        For k = 0 To 7284
            Dim rating = 40 + k Mod 50
            Poke(data, Record(k), 228, Sub()
                                           Dim n As New PlayerName
                                           If k <> 5 Then n.Name = "Player " & k
                                           n.Shirts = "P" & k
                                       End Sub)
            Poke(data, Record(k) + 6, 228, Sub()
                                               Dim phy As New Physique
                                               phy.Height = 170 + k Mod 30
                                               phy.Weigth = 70
                                               Dim bs As New BasicSettings
                                               bs.StrongerFoot = "Right"
                                           End Sub)
            Poke(data, Record(k) + 2, 228, Sub()
                                               Dim ab As New Abilities
                                               ab.Attack = rating
                                               ab.Defense = rating
                                               Dim pos As New Position
                                               pos.Registered = "CF"
                                               pos.CF = True
                                           End Sub)
            data(Record(k) + 172) = CByte(ageBase + k Mod 15 + 17)
        Next
        For t = 0 To 340
            Poke(data, 2774812 + t * 2 * 570, 570, Sub()
                                                      Dim n As New PlayerName
                                                      n.Name = "Team " & t
                                                  End Sub)
        Next
        Dim folder = Path.Combine(Path.GetTempPath(), "ofedit-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, "EDIT.bin")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    ''' <summary>Datei &gt; Open OF... with the given file chosen in the dialog.</summary>
    Friend Sub OpenOF(form As WindowsApplication18.Form1, file As String)
        Answers.Enqueue(file)
        form.OpenOFToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Runs a private handler of a form, as its event would (for controls on removed tabs).</summary>
    Friend Sub Raise(target As Object, handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(target, {target, EventArgs.Empty})
    End Sub

    ''' <summary>A control of a form by its field name (most of Form1's are Private).</summary>
    Friend Function Ctl(Of T)(form As Object, name As String) As T
        Return CType(Member(form, name), T)
    End Function

    ''' <summary>Leaves only row k selected, as a click on it does (the player list is MultiExtended).</summary>
    Friend Sub ClickRow(list As ListBox, k As Integer)
        Dim previous = list.SelectedIndices.Cast(Of Integer)().ToArray()
        list.SetSelected(k, True)
        For Each row In previous.Where(Function(r) r <> k)
            list.SetSelected(row, False)
        Next
    End Sub

    Friend Function NewForm1() As WindowsApplication18.Form1
        Dim form = WindowsApplication18.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function
End Module
