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
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               NewWorkFolder()
                               action()
                           Catch ex As Exception
                               failure = ex
                           Finally
                               answers.Clear()
                           End Try
                       End Sub)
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
        Dim project = GetType(ObbeLia.MainForm).Assembly.GetType("ObbeLia.My.MyProject")
        Dim forms = project.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Drops the program's form instances, so the next test starts the program anew.</summary>
    Public Sub Reset()
        Dim project = GetType(ObbeLia.MainForm).Assembly.GetType("ObbeLia.My.MyProject")
        Dim forms = project.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        For Each p In forms.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(forms, Nothing)
        Next
    End Sub

    ' Answers for the dialogs that open next, in order: the caption of the button to press, or
    ' for an input box the text to enter ("" presses Cancel). Each answered dialog's text is kept.
    Private ReadOnly answers As New Queue(Of String)
    Public ReadOnly Shown As New List(Of String)
    Private WithEvents answerTimer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub Answer(ParamArray buttons As String())
        For Each b In buttons
            answers.Enqueue(b)
        Next
        answerTimer.Start()
    End Sub

    Private Sub answerTimer_Tick(sender As Object, e As EventArgs) Handles answerTimer.Tick
        If answers.Count = 0 Then answerTimer.Stop() : Return
        For Each f As Form In Application.OpenForms
            ' Mono's message box is a MessageBoxForm; Microsoft.VisualBasic's InputBox a plain Form.
            If f.GetType().Name <> "MessageBoxForm" AndAlso f.GetType() IsNot GetType(Form) Then Continue For
            Dim answer = answers.Dequeue()
            Shown.Add(AllText(f))
            Dim box = Controls(f).OfType(Of TextBox)().FirstOrDefault()
            If box IsNot Nothing Then
                box.Text = answer
                Press(f, If(answer = "", "Cancel", "OK"))
            Else
                Press(f, answer)
            End If
            Return
        Next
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
