Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' 暗号くん started as Mono starts byVisualBasic.exe, through its entry point on a thread of its own, and
''' worked from a test as a user would: clicks, typing, and answers to its modal dialogs.
''' </summary>
Public Class Program
    Implements IDisposable

    Public ReadOnly Form As Form1
    Private ReadOnly ui As Thread
    Private pending As IAsyncResult

    Public Sub New()
        Dim before = Application.OpenForms.OfType(Of Form1).ToList()
        ui = New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        ui.IsBackground = True
        ui.Start()
        Form = WaitFor(Function() Application.OpenForms.OfType(Of Form1).FirstOrDefault(Function(f) Not before.Contains(f)))
    End Sub

    Public Shared Sub WaitUntil(done As Func(Of Boolean))
        For i = 1 To 200
            If done() Then Return
            Thread.Sleep(50)
        Next
        Throw New TimeoutException()
    End Sub

    Public Shared Function WaitFor(Of T As Class)(found As Func(Of T)) As T
        Dim result As T = Nothing
        WaitUntil(Function()
                      result = found()
                      Return result IsNot Nothing
                  End Function)
        Return result
    End Function

    ''' <summary>Runs on the program's own thread, where Form1 is the default instance.</summary>
    Public Function Run(Of T)(work As Func(Of T)) As T
        Return CType(Form.Invoke(work), T)
    End Function

    Public Sub Run(work As Action)
        Form.Invoke(work)
    End Sub

    ''' <summary>Like Run; where the work opens a modal dialog, returns without waiting for it.</summary>
    Public Sub Act(work As Action, opensDialog As Boolean)
        If opensDialog Then pending = Form.BeginInvoke(work) Else Form.Invoke(work)
    End Sub

    ''' <summary>Waits until the work that opened the dialog has ended, as a user waits before the next step.</summary>
    Private Sub Finish()
        If Not pending.AsyncWaitHandle.WaitOne(10000) Then Throw New TimeoutException()
        Form.EndInvoke(pending)
    End Sub

    Public Function Find(Of T As Control)(name As String, Optional owner As Control = Nothing) As T
        Return CType(If(owner, Form).Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Click(name As String, Optional owner As Control = Nothing, Optional opensDialog As Boolean = False)
        Dim button = Find(Of Button)(name, owner)
        Act(Sub() button.PerformClick(), opensDialog)
    End Sub

    Public Sub Menu(top As String, item As String, Optional opensDialog As Boolean = False)
        Dim topItem = Form.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = top)
        Dim menuItem = topItem.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = item)
        Act(Sub() menuItem.PerformClick(), opensDialog)
    End Sub

    Private Function Dialog() As Form
        Return WaitFor(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible))
    End Function

    ''' <summary>Clicks a button of the open message box and returns its message.</summary>
    Public Function Answer(button As String) As String
        Dim box = Dialog()
        Dim message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
        box.Invoke(Sub() box.Controls.OfType(Of Button).Single(Function(b) b.Text = button).PerformClick())
        Finish()
        Return message
    End Function

    ''' <summary>Types a file name into the open file dialog and accepts it.</summary>
    Public Sub Choose(path As String)
        Dim box = Dialog()
        box.Invoke(Sub()
                       box.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                       CType(box.AcceptButton, Button).PerformClick()
                   End Sub)
        Finish()
    End Sub

    ''' <summary>Opens the key window if it is closed, types the four boxes and clicks Key確定.</summary>
    Public Sub SetKey(boxes As String(), Optional opensDialog As Boolean = False)
        If Run(Function() Not Form.Form2Key入力.Visible) Then Click("Key入力Button")
        For i = 0 To 3
            Dim box = Find(Of TextBox)("TextBox" & (i + 1), Form.Form2Key入力)
            Dim text = boxes(i)
            Run(Sub() box.Text = text)
        Next
        Click("Button1", Form.Form2Key入力, opensDialog)
    End Sub

    Public Property Text As String
        Get
            Return Run(Function() Find(Of RichTextBox)("RichTextBox1").Text)
        End Get
        Set(value As String)
            Run(Sub() Find(Of RichTextBox)("RichTextBox1").Text = value)
        End Set
    End Property

    ''' <summary>Ends the program and waits for its thread: two programs at work at once can crash Mono.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Run(Sub() Application.ExitThread())
        If Not ui.Join(10000) Then Throw New TimeoutException()
    End Sub
End Class
