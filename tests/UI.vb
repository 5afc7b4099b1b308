Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread, as the program does, with the program's default form
''' instances (My.Forms), and answers the dialogs it opens.
''' </summary>
Public Module UI
    Private marshal As Control
    Private ReadOnly ready As New ManualResetEvent(False)

    ''' <summary>Runs the action on the UI thread in a fresh working folder holding the shipped files.</summary>
    Public Sub Run(action As Action)
        If marshal Is Nothing Then
            Dim t As New Thread(Sub()
                                    marshal = New Control()
                                    marshal.CreateControl()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        failure = Nothing
        Dim done = marshal.BeginInvoke(Sub()
                                           Try
                                               NewWorkFolder()
                                               action()
                                               If steps.Count > 0 AndAlso failure Is Nothing Then failure = New Exception("a dialog the test waited for never opened")
                                           Catch ex As Exception
                                               If failure Is Nothing Then failure = ex
                                           Finally
                                               steps.Clear()
                                               Shown.Clear()
                                               ' Closed as the user would, so the program lets go of its sensors.
                                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot marshal).ToList()
                                                   f.Close()
                                                   f.Dispose()
                                               Next
                                           End Try
                                       End Sub)
        ' A dialog nobody answers would hang every test after it.
        If Not done.AsyncWaitHandle.WaitOne(120000) Then Console.Error.WriteLine("test hung on an open dialog") : Environment.Exit(2)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub NewWorkFolder()
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim work As String = Path.Combine(Path.GetTempPath(), "obbelia-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(work, "Recordings"))
        Directory.CreateDirectory(Path.Combine(work, "Videos"))
        Directory.CreateDirectory(Path.Combine(work, "sounds"))
        For Each name In {"config", "Language", "data", "sensors.txt", "info.html", "help.mht"}
            If File.Exists(Path.Combine(bin, name)) Then File.Copy(Path.Combine(bin, name), Path.Combine(work, name))
        Next
        For Each wav In Directory.GetFiles(Path.Combine(bin, "sounds"))
            File.Copy(wav, Path.Combine(work, "sounds", Path.GetFileName(wav)))
        Next
        Environment.CurrentDirectory = work
    End Sub

    ''' <summary>The program's default instance of a form, as its own code reaches it (My.Forms).</summary>
    Public Function Form(Of T As Form)() As T
        Return CType(MyForms().GetType().GetProperty(GetType(T).Name).GetValue(MyForms()), T)
    End Function

    ''' <summary>Drops the program's form instances, so the next test starts the program anew.</summary>
    Public Sub Reset()
        For Each p In MyForms().GetType().GetProperties().Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType))
            p.SetValue(MyForms(), Nothing)
        Next
    End Sub

    Private Function MyForms() As Object
        Dim project = GetType(ObbeLia.MainForm).Assembly.GetType("ObbeLia.My.MyProject")
        Return project.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    ''' <summary>Clicks a control the way a user does.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ' What to do with the dialogs that open next: each step matches an open form and acts on it.
    Private ReadOnly steps As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private failure As Exception
    ' The text of each message or input box answered, in order.
    Public ReadOnly Shown As New List(Of String)
    Private WithEvents answerTimer As New System.Windows.Forms.Timer With {.Interval = 50}

    ''' <summary>Answers the next message or input boxes: a button's caption, or the text for an input box ("" presses Cancel).</summary>
    Public Sub Answer(ParamArray buttons As String())
        For Each b In buttons
            Dim answer = b
            ' Mono's message box is a MessageBoxForm; Microsoft.VisualBasic's InputBox a plain Form.
            Enqueue(Function(f) f.GetType().Name = "MessageBoxForm" OrElse f.GetType() Is GetType(Form),
                    Sub(f)
                        Shown.Add(AllText(f))
                        Dim box = Controls(f).OfType(Of TextBox)().FirstOrDefault()
                        If box Is Nothing Then
                            Press(f, answer)
                        Else
                            box.Text = answer
                            Press(f, If(answer = "", "Cancel", "OK"))
                        End If
                    End Sub)
        Next
    End Sub

    ''' <summary>Acts on the program's dialog T once it is open.</summary>
    Public Sub [When](Of T As Form)(action As Action(Of T))
        Enqueue(Function(f) TypeOf f Is T AndAlso f.Visible, Sub(f) action(CType(f, T)))
    End Sub

    Private Sub Enqueue(match As Func(Of Form, Boolean), act As Action(Of Form))
        steps.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
        answerTimer.Start()
    End Sub

    Private Sub answerTimer_Tick(sender As Object, e As EventArgs) Handles answerTimer.Tick
        If steps.Count = 0 Then answerTimer.Stop() : Return
        ' The first step, in order, whose dialog is open.
        Dim f As Form = Nothing
        Dim stepFound = steps.FirstOrDefault(Function(x)
                                                 f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(x.Key)
                                                 Return f IsNot Nothing
                                             End Function)
        If f Is Nothing Then Return
        steps.Remove(stepFound)
        Dim act = stepFound.Value
        ' Posted, not run here: Mono fires no timer tick while one is running, and the step may open
        ' a dialog that a later step answers.
        f.BeginInvoke(Sub()
                          Try
                              act(f)
                          Catch ex As Exception
                              If failure Is Nothing Then failure = ex
                              f.Close()
                          End Try
                      End Sub)
    End Sub

    Private Sub Press(f As Form, caption As String)
        Dim button = Controls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption)
        If button Is Nothing Then Throw New Exception("no button " & caption & " in: " & AllText(f))
        button.PerformClick()
    End Sub

    Private Function AllText(f As Form) As String
        Dim message = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If message IsNot Nothing Then Return f.Text & "|" & CStr(message.GetValue(f))
        Return f.Text & "|" & String.Join("|", Controls(f).Select(Function(c) c.Text))
    End Function

    Public Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function
End Module

''' <summary>Starts the program's main window the way My.MyApplication does.</summary>
Public Module Program
    Public Function Start() As ObbeLia.MainForm
        UI.Reset()
        Dim main = UI.Form(Of ObbeLia.MainForm)()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Starts with the given JSS sensors saved in bluetooth_data, sensor n on channel n, and picks the first audio output.</summary>
    Public Function StartPaired(ParamArray sensors As Integer()) As ObbeLia.MainForm
        SavePaired(sensors)
        ChooseOutput(0)
        Return Start()
    End Function

    ''' <summary>Chooses the audio output in the list SetUp shows next.</summary>
    Public Sub ChooseOutput(position As Integer)
        UI.When(Of ObbeLia.OutputForm)(Sub(o)
                                           o.ComboBoxOutPutDevice.SelectedIndex = position
                                           o.ButtonOK.PerformClick()
                                       End Sub)
    End Sub

    ''' <summary>Writes bluetooth_data as a pairing does, sensor n on channel n with flat bands.</summary>
    Public Sub SavePaired(ParamArray sensors As Integer())
        Dim lines As New List(Of String)
        For Each n In sensors
            lines.Add(Convert.ToInt64("001A7D00000" & n, 16).ToString())
            lines.Add("JSS Sensor " & n)
            lines.AddRange(Enumerable.Repeat("20", 9))
            lines.Add("CH " & n)
        Next
        IO.File.WriteAllLines("bluetooth_data", lines)
    End Sub

    ''' <summary>Switches JSS sensor n on or off (out of range) in the stand-in's sensors file.</summary>
    Public Sub SetSensor(n As Integer, inRange As Boolean)
        Dim lines = IO.File.ReadAllLines("sensors.txt").Select(Function(l) If(l.Contains("JSS Sensor " & n & ","), l.Replace(",off", "") & If(inRange, "", ",off"), l))
        IO.File.WriteAllLines("sensors.txt", lines)
    End Sub

    ''' <summary>Lets the program run (its timer, its painting) for a while.</summary>
    Public Sub Wait(milliseconds As Integer)
        Dim clock = Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
