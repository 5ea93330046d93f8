Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program as its users do, through its own Main on a thread of its own, and hands each
''' test's work to that thread, where My.Forms holds the program's forms.
''' </summary>
Friend Module App
    Private UiThread As Thread
    Private MainForm As Form

    Friend Function Start() As Form
        If UiThread Is Nothing OrElse Not UiThread.IsAlive Then
            Dim entry As MethodInfo = GetType(frmMain).Assembly.EntryPoint
            MainForm = Nothing
            UiThread = New Thread(Sub() entry.Invoke(Nothing, New Object() {New String() {}}))
            UiThread.SetApartmentState(ApartmentState.STA)
            ' Its users run it in Russian, where a comma is the decimal mark.
            UiThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
            UiThread.IsBackground = True
            UiThread.Start()
            ' The form is listed before its window exists; work sent to it before then would run on
            ' the caller's thread instead of the program's.
            Do While MainForm Is Nothing OrElse Not MainForm.IsHandleCreated
                Thread.Sleep(50)
                MainForm = Application.OpenForms("frmMain")
            Loop
            ' Returns once Load is over and the message loop runs.
            MainForm.Invoke(New Action(Sub() Return))
        End If
        Return MainForm
    End Function

    ''' <summary>The program's own default forms, as My.Forms gives them on the thread that asks.</summary>
    Friend ReadOnly Property Forms As Global.DiceMobile.My.MyProject.MyForms
        Get
            Return Global.DiceMobile.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Summing off and an empty history, as the program starts. Runs on the program's thread.</summary>
    Friend Sub Fresh()
        If RollRoutines.Save Then ToggleSaveMode()
        ClearHistory()
    End Sub

    ''' <summary>The history's rows. Runs on the program's thread.</summary>
    Friend Function Rows() As ListView.ListViewItemCollection
        Return Forms.frmHistory.lvHistory.Items
    End Function

    Friend ReadOnly Property ProgramThread As Thread
        Get
            Return UiThread
        End Get
    End Property

    Friend Function UI(Of T)(ByVal work As Func(Of T)) As T
        Return CType(Start().Invoke(work), T)
    End Function

    Friend Sub UI(ByVal work As Action)
        Start().Invoke(work)
    End Sub

    ''' <summary>Starts work that opens a modal dialog, without waiting for it to end.</summary>
    Friend Sub Later(ByVal work As Action)
        Start().BeginInvoke(work)
    End Sub

    Friend Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until UI(condition)
            If Date.Now > until Then Throw New TimeoutException()
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Raises a control's event as the user's click or key would, through its On... method.</summary>
    Friend Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub
End Module
