Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on a UI thread of its own: starts the program as MyApplication does, shows
''' MainForm, and answers its dialogs as a user would, from the Answers queue (a DialogResult for
''' a message box, a String for a file dialog or an input box, an Action for any other form).
''' </summary>
Friend Class Ui
    Public Form As MainForm
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of Object)
    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 30}

    ''' <summary>
    ''' One UI thread serves every test, as in the program: Mono's WindowsFormsSynchronizationContext
    ''' posts to the thread that first used it.
    ''' </summary>
    Private Shared ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly UiThread As Thread = StartUiThread()

    Private Shared Function StartUiThread() As Thread
        Dim started As New Thread(Sub()
                                      For Each job In Work.GetConsumingEnumerable()
                                          job()
                                      Next
                                  End Sub)
        started.IsBackground = True
        started.SetApartmentState(ApartmentState.STA)
        started.Start()
        Return started
    End Function

    Public Shared Sub Run(test As Action(Of Ui))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Dim u As New Ui()
                     Try
                         u.Start()
                         test(u)
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         u.Clock.Stop()
                         u.Form?.Dispose()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        failure?.Throw()
    End Sub

    ''' <summary>Drives, on its own thread, a MainForm that the program started itself.</summary>
    Public Shared Sub Attach(form As MainForm, test As Action(Of Ui))
        Dim u As New Ui With {.Form = form}
        u.Clock.Start()
        Try
            test(u)
        Finally
            u.Clock.Stop()
        End Try
    End Sub

    Private Sub Start()
        Global.BRIDGsteel.My.MySettings.Default.BRIDGframePath = Folder
        Global.BRIDGsteel.My.MySettings.Default.MySteelPath = Folder
        Clock.Start()
        Dim app As New Global.BRIDGsteel.My.MyApplication()
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(app, {New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))})
        Form = New MainForm()
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button on its tab as a user does: the tab first, then the button.</summary>
    Public Sub Click(button As Button)
        Form.SSTab1.SelectedTab = Tab(button)
        Application.DoEvents()
        button.Focus()
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Reads back a name's cell (or one beside it) from the saved BRIDGsteel model.</summary>
    Public Function Cell(name As String, Optional rowOffset As Integer = 0, Optional columnOffset As Integer = 0) As Object
        Return Models.Cell(Path.Combine(Folder, "Steel.xlsx"), name, rowOffset, columnOffset)
    End Function

    ''' <summary>A tab's sync succeeded: its button is off, its status clear and the next tab shown.</summary>
    Public Sub Synced(button As Button, status As Label, nextTab As Integer)
        Assert.False(button.Enabled, status.Text)
        Assert.Equal("", status.Text)
        Assert.Equal(nextTab, Form.SSTab1.SelectedIndex)
    End Sub

    Public Shared Sub Choose(plastic As Boolean, dialog As Form)
        CType(dialog, Dialog3).rbPlastic.Checked = plastic
        CType(dialog, Dialog3).rbElastic.Checked = Not plastic
        CType(dialog, Dialog3).OK_Button.PerformClick()
    End Sub

    Public Shared Function Tab(ctl As Control) As TabPage
        While Not TypeOf ctl Is TabPage
            ctl = ctl.Parent
        End While
        Return CType(ctl, TabPage)
    End Function

    ''' <summary>Loads both models through the File tab's buttons and their dialogs.</summary>
    Public Sub LoadModels(Optional frame As Action(Of XLWorkbook) = Nothing, Optional steel As Action(Of XLWorkbook) = Nothing,
                          Optional forceSync As DialogResult = DialogResult.Yes)
        Answers.Enqueue(Models.Frame(Folder, frame))
        Click(Form.cmdLoad)
        Answers.Enqueue(Models.Steel(Folder, steel))
        Answers.Enqueue(DialogResult.OK)
        Answers.Enqueue(DialogResult.OK)
        Answers.Enqueue(forceSync)
        Click(Form.cmdLoadSteel)
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        handled.RemoveWhere(Function(f) Not f.Visible)
        For Each shown In Application.OpenForms.Cast(Of Form)().ToList()
            If shown Is Form OrElse Not shown.Visible OrElse handled.Contains(shown) Then Continue For
            handled.Add(shown)
            Dim answer = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
            Dim owner = Field(shown, "owner")
            If TypeOf owner Is FileDialog Then
                CType(Field(owner, "fileNameComboBox"), ComboBox).Text = CStr(answer)
                CType(Field(owner, "openSaveButton"), Button).PerformClick()
            ElseIf shown.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(shown, "msgbox_text")))
                Dim buttons = CType(Field(shown, "buttons"), Button()).Where(Function(b) b IsNot Nothing)
                Dim chosen = buttons.FirstOrDefault(Function(b) TypeOf answer Is DialogResult AndAlso b.Text.Replace("&", "") = answer.ToString())
                If chosen Is Nothing Then chosen = buttons.First()
                chosen.PerformClick()
            ElseIf TypeOf answer Is Action(Of Form) Then
                CType(answer, Action(Of Form))(shown)
            Else
                shown.Controls.OfType(Of TextBox)().First().Text = CStr(answer)
                CType(shown.AcceptButton, Button).PerformClick()
            End If
        Next
    End Sub

    Private Shared Function Field(target As Object, name As String) As Object
        Dim type = target.GetType()
        While type IsNot Nothing
            Dim found = type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If found IsNot Nothing Then Return found.GetValue(target)
            type = type.BaseType
        End While
        Return Nothing
    End Function
End Class
