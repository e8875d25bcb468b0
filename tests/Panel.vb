Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, on its own thread, as Module1.Main does, and runs the tests' work on
''' that thread: clicks and timer ticks are raised so that the form's own Handles run.
''' </summary>
Friend Module Panel
    Private marshal As Control
    Private started As Form1

    Public ReadOnly Property F As Form1
        Get
            Start()
            Return started
        End Get
    End Property

    Private Sub Start()
        If started IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim program As New Thread(Sub()
                                      ' Made on the program's thread, so that work sent through it
                                      ' runs there once Main's message loop is going.
                                      marshal = New Control()
                                      marshal.CreateControl()
                                      ready.Set()
                                      Module1.Main()
                                  End Sub)
        program.IsBackground = True
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        ready.WaitOne()
        marshal.Invoke(New Action(Sub() started = DirectCast(Application.OpenForms(0), Form1)))
    End Sub

    Private ReadOnly Simulator As FieldInfo = GetType(Form1).GetField("object1", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private standIn As Object

    ''' <summary>The simulator stand-in that Form1_Load connected to.</summary>
    Public ReadOnly Property Sim As SimulatorServer
        Get
            Return DirectCast(Simulator.GetValue(F), SimulatorServer)
        End Get
    End Property

    Public Sub Ui(ByVal work As Action)
        Start()
        marshal.Invoke(work)
    End Sub

    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Sub Tick(ByVal timer As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks a control whose handler shows a modal message, and closes the message once it is up.
    ''' </summary>
    Public Sub ClickPastMessage(ByVal control As Control)
        Start()
        Dim clicked = marshal.BeginInvoke(New Action(Sub() Click(control)))
        Dim box As Form = Nothing
        For wait = 1 To 200
            marshal.Invoke(New Action(Sub() box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(open) open IsNot started)))
            If box IsNot Nothing Then Exit For
            Thread.Sleep(50)
        Next
        Assert.NotNull(box)
        marshal.Invoke(New Action(Sub() box.Close()))
        marshal.EndInvoke(clicked)
    End Sub

    ''' <summary>
    ''' Joins the form to a new RecordingSimulator in place of the stand-in; call it on the
    ''' program's thread, and JoinStandIn after.
    ''' </summary>
    Public Function JoinRecorder() As RecordingSimulator
        JoinRecorder = New RecordingSimulator()
        standIn = Simulator.GetValue(F)
        Simulator.SetValue(F, JoinRecorder)
    End Function

    Public Sub JoinStandIn()
        Simulator.SetValue(F, standIn)
    End Sub

    ''' <summary>Runs work on the program's thread with the form joined to a RecordingSimulator.</summary>
    Public Sub WithRecorder(ByVal work As Action(Of RecordingSimulator))
        Ui(Sub()
               Try
                   work(JoinRecorder())
               Finally
                   JoinStandIn()
               End Try
           End Sub)
    End Sub
End Module

''' <summary>
''' The stand-in's memory and ports, with registers B and H that hold set values, and a note of each reset
''' and interrupt request the panel sends.
''' </summary>
Public Class RecordingSimulator
    Inherits SimulatorServer

    Public ReadOnly Requests As New List(Of String)
    Public B, H As Integer

    Public Shadows Sub i8085reset()
        Requests.Add("reset")
    End Sub

    Public Shadows Sub i8085rst55()
        Requests.Add("rst5.5")
    End Sub

    Public Shadows Sub i8085rst75()
        Requests.Add("rst7.5")
    End Sub

    Public Shadows Sub i8085trap()
        Requests.Add("trap")
    End Sub

    Public Shadows Function getb() As Integer
        Return B
    End Function

    Public Shadows Function geth() As Integer
        Return H
    End Function
End Class
