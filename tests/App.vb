Imports System.Threading

''' <summary>
''' Starts the program once per test run, the way frmMain.Main does, on a thread of its own, from a
''' fresh copy of the data files the program ships; Ui runs test code on that thread.
''' </summary>
Public Module App

    Public Main As frmMain
    Public EULAShownAtStart As Boolean
    ''' <summary>The Info messages shown or queued when the start was done, before any test empties the queue.</summary>
    Public StartMessages As List(Of String)
    ''' <summary>The kinds of the windows shown once Continue was pressed at the first start.</summary>
    Public ShownAtFirstStart As List(Of String)
    Public Const AdminPassword As String = "secret"

    ''' <summary>
    ''' Starts the program, agrees to the EULA, presses Continue and sets the Administrator password
    ''' at the first log on, as a user does at a first start.
    ''' </summary>
    Public Function Start() As frmMain
        If Main IsNot Nothing Then Return Main
        Dim Data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        For Each F In Directory.GetFiles(Data)
            File.Delete(F)
        Next
        For Each F In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shipped"))
            File.Copy(F, Path.Combine(Data, Path.GetFileName(F)))
        Next
        ' Mono's WinForms takes the runner's abort of the program's thread, at the end of the run, for
        ' an error in a window: without a handler it closes the program, which waits on "Close?".
        AddHandler Application.ThreadException, Sub(Sender, E)
                                                    If Not TypeOf E.Exception Is ThreadAbortException Then Console.Error.WriteLine(E.Exception)
                                                End Sub
        ' At the end of the run the runner unloads this domain, which waits for the program's thread
        ' to end; Mono can leave that thread in its message loop, so the loop is ended first, as
        ' Application.ExitThread does: its windows are disposed, with no Close? box.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             Try : Main.Invoke(New Action(AddressOf Application.ExitThread)) : Catch Ex As Exception : End Try
                                                         End Sub
        Dim T As New Thread(AddressOf frmMain.Main)
        T.SetApartmentState(ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        Dim Until As Date = Now.AddSeconds(60)
        Do While Main Is Nothing And Now < Until
            Thread.Sleep(200)
            For Each F As Form In Application.OpenForms
                If TypeOf F Is frmMain Then Main = F
            Next
        Loop
        ' The first start shows the EULA once it has loaded, which takes longer on a busy machine.
        Until = Now.AddSeconds(60)
        Do
            Wait(1)
        Loop Until Ui(Function() Main.rtbEULA.Visible And Main.cmdContinue.Visible) Or Now > Until
        Ui(AddressOf TieTimersToTheProgramsThread)
        EULAShownAtStart = Ui(Function() Main.rtbEULA.Visible And Main.cmdContinue.Visible)
        Ui(Sub()
               Main.chkEULAAgree.Checked = True
               Main.cmdContinue.PerformClick()
           End Sub)
        Wait(2)
        ShownAtFirstStart = Ui(Function() Application.OpenForms.Cast(Of Form).Where(Function(F) F.Visible).Select(Function(F) F.GetType().Name).ToList())
        For Each Pass In {1, 2}
            Ui(Sub()
                   Dim L As frmLogOn = LogOn
                   L.txtPassword.Text = AdminPassword
                   L.cmdLogOn.PerformClick()
               End Sub)
        Next
        Wait(1)
        StartMessages = Messages(0)
        Return Main
    End Function

    ''' <summary>
    ''' Mono may make the program's module, and the forms it makes, on the test thread when a test
    ''' that reads the module is compiled, before the program's thread runs; a timer the designer
    ''' switched on is then tied to the test thread, where it never ticks. Switched off and on
    ''' again on the program's thread, it is tied to that thread, as it is when the program runs.
    ''' </summary>
    Private Sub TieTimersToTheProgramsThread()
        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        For Each Made In GetType(modModule1).GetFields().Select(Function(F) F.GetValue(Nothing)).OfType(Of Form)()
            For Each T In Made.GetType().GetFields(Flags).Select(Function(F) F.GetValue(Made)).OfType(Of Windows.Forms.Timer)()
                If T.Enabled Then T.Enabled = False : T.Enabled = True
            Next
        Next
    End Sub

    Public Function Ui(Of T)(ByVal Job As Func(Of T)) As T
        Return Main.Invoke(Job)
    End Function

    Public Sub Ui(ByVal Job As Action)
        Main.Invoke(Job)
    End Sub

    ''' <summary>Clicks a tool bar button: its bar raises ButtonClick for it, as for a mouse click.</summary>
    Public Sub ClickButton(ByVal Button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Button.Parent, {New ToolBarButtonClickEventArgs(Button)})
    End Sub

    ''' <summary>Lets the program's timers run for the given seconds.</summary>
    Public Sub Wait(ByVal Seconds As Double)
        Thread.Sleep(CInt(Seconds * 1000))
    End Sub

    ''' <summary>
    ''' True when the Info message is waiting, showing or archived in the main window's status bar.
    ''' </summary>
    Public Function Said(ByVal Message As String) As Boolean
        Return Ui(Function()
                      If InfoMessages.Contains(Message) Or CurrentInfoMessage.StartsWith(Message) Then Return True
                      For Each Item As ListViewItem In InfoArchive.Items
                          If Item.Text = Message Then Return True
                      Next
                      Return False
                  End Function)
    End Function

    ''' <summary>
    ''' Waits for the modal dialog with this caption (MsgBox or InputBox, on any thread), types Text
    ''' into its text box when given and presses the button labelled Button. Start the command that
    ''' opens the dialog with Main.BeginInvoke so the test thread is free to answer it.
    ''' </summary>
    Public Sub Answer(ByVal Caption As String, ByVal Button As String, Optional ByVal Text As String = Nothing)
        Dim Until As Date = Now.AddSeconds(10)
        Do While Now < Until
            For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If F.Visible And F.Text = Caption Then
                    F.Invoke(Sub()
                                 For Each C As Control In F.Controls
                                     If TypeOf C Is TextBox And Text IsNot Nothing Then C.Text = Text
                                 Next
                                 For Each C As Control In F.Controls
                                     If TypeOf C Is Button AndAlso C.Text.Replace("&", "") = Button Then CType(C, Button).PerformClick()
                                 Next
                             End Sub)
                    Thread.Sleep(300)
                    Return
                End If
            Next
            Thread.Sleep(100)
        Loop
        Throw New TimeoutException("No dialog '" & Caption & "' was shown")
    End Sub
    ''' <summary>
    ''' Runs Job on the program's thread and answers, in order, the modal boxes it opens: an input
    ''' box gets the answer typed and OK pressed, a message box the button with the answer's text.
    ''' </summary>
    Public Sub Answer(ByVal Job As Action, ByVal ParamArray Answers() As String)
        Dim Done As IAsyncResult = Main.BeginInvoke(Job)
        For Each Reply In Answers
            Dim Box As Form = Nothing
            Dim Until As Date = Now.AddSeconds(10)
            Do While Box Is Nothing And Now < Until
                Thread.Sleep(100)
                Box = Ui(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(F) F.Modal And F.Visible))
            Loop
            If Box Is Nothing Then Throw New TimeoutException("No box opened for the answer '" & Reply & "'")
            Ui(Sub()
                   Dim Button As String = Reply
                   For Each Text As TextBox In Box.Controls.OfType(Of TextBox)()
                       Text.Text = Reply : Button = "OK"
                   Next
                   Box.Controls.OfType(Of Button)().First(Function(B) B.Text.Replace("&", "") = Button).PerformClick()
               End Sub)
            Until = Now.AddSeconds(10)
            Do While Ui(Function() Box.Visible) And Now < Until
                Thread.Sleep(50)
            Loop
        Next
        ' A box the answers didn't expect is closed, so that no test after this one waits on it.
        For Tries As Integer = 1 To 5
            If Done.AsyncWaitHandle.WaitOne(10000) Then Exit For
            Ui(Sub()
                   For Each F In Application.OpenForms.Cast(Of Form)().Where(Function(B) B.Modal And B.Visible).ToArray()
                       F.Close()
                   Next
               End Sub)
        Next
        If Not Done.IsCompleted Then Throw New TimeoutException("The job still waits after its answers")
        Main.EndInvoke(Done)
    End Sub

    ''' <summary>The Info messages shown since Mark (a count of InfoArchive.Items taken before) and those still queued.</summary>
    Public Function Messages(ByVal Mark As Integer) As List(Of String)
        Return Ui(Function()
                      Dim All As New List(Of String)
                      For i = Mark To InfoArchive.Items.Count - 1
                          All.Add(InfoArchive.Items(i).Text)
                      Next
                      All.AddRange(InfoMessages.Cast(Of String)())
                      Return All
                  End Function)
    End Function

    Public Function Mark() As Integer
        Return Ui(Function() InfoArchive.Items.Count)
    End Function

End Module
