Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its start does, through Main.g, on one UI thread that every test shares
''' (the forms that NTools.Form keeps live on it). Tests act on the forms through Invoke and
''' answer the message boxes.
''' </summary>
Friend Module Program

    Private ReadOnly _invoker As Control
    Private _run As ManualResetEventSlim
    Private _click As IAsyncResult

    Sub New()
        ' The UI thread gets only locals: a field would wait for this type's initializer.
        Dim lInvoker As New Control()
        Dim lThread As New Thread(Sub()
                                      lInvoker.CreateControl()
                                      Application.Run()
                                  End Sub)
        lThread.IsBackground = True
        lThread.SetApartmentState(ApartmentState.STA)
        lThread.Start()
        _invoker = lInvoker
        While Not lInvoker.IsHandleCreated
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Starts Main.g with the arguments, as the start does, and gives the menu once it is shown.
    ''' </summary>
    Public Function Start(ByVal ParamArray iArguments() As String) As Menu
        Dim lRun As New ManualResetEventSlim()
        _run = lRun
        _invoker.BeginInvoke(New Action(Sub()
                                            Main.g(iArguments)
                                            lRun.Set()
                                        End Sub))
        Return Shown(Of Menu)()
    End Function

    ''' <summary>
    ''' Starts the program and opens the screen through the menu's button for it.
    ''' </summary>
    Public Function Open(Of GForm As Form)(ByVal iButton As Func(Of Menu, Button)) As GForm
        Click(iButton(Start()))
        Return Shown(Of GForm)()
    End Function

    ''' <summary>
    ''' True once Main.g has returned.
    ''' </summary>
    Public Function Ended() As Boolean
        Return _run Is Nothing OrElse _run.Wait(10000)
    End Function

    ''' <summary>
    ''' Answers what is still open, closes the menu and waits for Main.g, then disposes every form
    ''' so that the next test starts as a new program would.
    ''' </summary>
    Public Sub [Stop]()
        While Box() IsNot Nothing
            Answer("")
        End While
        Invoke(Sub() Application.OpenForms.OfType(Of Menu)().ToList().ForEach(Sub(q) q.Close()))
        Assert.True(Ended(), "Main.g did not return")
        Invoke(Sub() Application.OpenForms.OfType(Of Form)().ToList().ForEach(Sub(q) q.Dispose()))
    End Sub

    Public Function Invoke(Of GResult)(ByVal iFunction As Func(Of GResult)) As GResult
        Return DirectCast(_invoker.Invoke(iFunction), GResult)
    End Function

    Public Sub Invoke(ByVal iAction As Action)
        _invoker.Invoke(iAction)
    End Sub

    ''' <summary>
    ''' Clicks without waiting, as a click may open a message box that waits for its answer.
    ''' </summary>
    Public Sub Click(ByVal iButton As Button)
        _click = _invoker.BeginInvoke(New Action(AddressOf iButton.PerformClick))
    End Sub

    ''' <summary>
    ''' Waits until the condition holds on the UI thread.
    ''' </summary>
    Public Sub Until(ByVal iCondition As Func(Of Boolean), ByVal iWhat As String)
        Dim lEnd As Date = Date.Now.AddSeconds(10)
        While Not Invoke(iCondition)
            Assert.True(Date.Now < lEnd, "Timed out waiting for " & iWhat)
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Waits for the visible form of that type.
    ''' </summary>
    Public Function Shown(Of GForm As Form)() As GForm
        Dim lForm As GForm = Nothing
        Until(Function()
                  lForm = Application.OpenForms.OfType(Of GForm)().FirstOrDefault(Function(q) q.Visible)
                  Return lForm IsNot Nothing
              End Function, GetType(GForm).Name)
        Return lForm
    End Function

    ''' <summary>
    ''' The message box on the screen (under Mono a form of its own), or Nothing.
    ''' </summary>
    Public Function Box() As Form
        Return Invoke(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(q) q.Visible AndAlso q.GetType().Name = "MessageBoxForm"))
    End Function

    ''' <summary>
    ''' Waits for a message box, presses its button of that text (its last button for "") and gives
    ''' the message that it showed, once the click has ended or the next message box is there.
    ''' </summary>
    Public Function Answer(ByVal iButton As String) As String
        Until(Function() Box() IsNot Nothing, "a message box")
        Dim lBox As Form = Box()
        Dim lText As String = CStr(lBox.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(lBox))
        Invoke(Sub()
                   Dim lButtons As List(Of Button) = lBox.Controls.OfType(Of Button)().ToList()
                   lButtons.Find(Function(q) iButton = "" AndAlso q Is lButtons.Last() OrElse q.Text.Replace("&", "") = iButton).PerformClick()
               End Sub)
        Until(Function()
                  Dim lNext As Form = Box()
                  Return If(lNext Is Nothing, _click.IsCompleted, lNext IsNot lBox)
              End Function, "the answer to be taken")
        Return lText
    End Function

End Module

''' <summary>
''' Base of the test classes: Mono's registry and the coredll stand-in's locale lie in a temporary
''' folder, so that no test touches the user's own, and each test ends the program it started.
''' </summary>
Public MustInherit Class ProgramTests
    Implements IDisposable

    Public Shared ReadOnly Temp As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "SelvoTra.Tests." & Guid.NewGuid().ToString("N"))).FullName
    Public Shared ReadOnly LocaleFile As String = IO.Path.Combine(Temp, "lcid")

    Shared Sub New()
        Dim lStores As Type = GetType(Microsoft.Win32.Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        lStores.GetField("user_store", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, IO.Path.Combine(Temp, "user"))
        lStores.GetField("machine_store", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, IO.Path.Combine(Temp, "machine"))
        Environment.SetEnvironmentVariable("COREDLL_LCID_FILE", LocaleFile)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() IO.Directory.Delete(Temp, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Stop()
    End Sub

End Class
