Imports System.Threading

''' <summary>
''' Starts the program once per test run, the way frmMain.Main does, on a thread of its own, from the
''' data files the build ships; Ui runs test code on that thread.
''' </summary>
Public Module App

    Public Main As frmMain
    Public EULAShownAtStart As Boolean
    Public Const AdminPassword As String = "secret"

    ''' <summary>
    ''' Starts the program, agrees to the EULA, presses Continue and sets the Administrator password
    ''' at the first log on, as a user does at a first start.
    ''' </summary>
    Public Function Start() As frmMain
        If Main IsNot Nothing Then Return Main
        For Each F In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            If Not F.EndsWith("media.mdb") And Not F.EndsWith("application.ldjpconfig") Then File.Delete(F)
        Next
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
        Wait(3)
        EULAShownAtStart = Ui(Function() Main.rtbEULA.Visible And Main.cmdContinue.Visible)
        Ui(Sub()
               Main.chkEULAAgree.Checked = True
               Main.cmdContinue.PerformClick()
           End Sub)
        Wait(2)
        For Each Pass In {1, 2}
            Ui(Sub()
                   Dim L As frmLogOn = LogOn
                   L.txtPassword.Text = AdminPassword
                   L.cmdLogOn.PerformClick()
               End Sub)
        Next
        Wait(1)
        Return Main
    End Function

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

End Module
