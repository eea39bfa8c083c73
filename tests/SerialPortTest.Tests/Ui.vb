Imports System.IO.Ports
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports SerialPort_Test.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests on the one thread that the forms live on, with the device side of the stand-in
''' pair (stubs/device). Message boxes are closed and kept in Boxes as "title: text"; a dialog
''' shown with ShowDialog is handed to OnDialog, which closes it.
''' </summary>
Friend Module Ui
    Friend Const Port As String = "/dev/ttyS90"
    Friend ReadOnly Boxes As New List(Of String)
    Friend OnDialog As Action(Of Form)
    Friend ReadOnly Device As SerialPort = OpenDevice()
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function OpenDevice() As SerialPort
        Dim d As New SerialPort("/dev/ttyS91")
        d.Open()
        Return d
    End Function

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                Dim watch As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                AddHandler watch.Tick, AddressOf Watch_Tick
                                For Each job In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType.Name = "MessageBoxForm" Then
                Boxes.Add(f.Text & ": " & f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString)
                f.Close()
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                Dim handler = OnDialog
                OnDialog = Nothing
                handler(f)
            End If
        Next
    End Sub

    ''' <summary>Runs body on the forms' thread and rethrows what it throws.</summary>
    Friend Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Boxes.Clear()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Starts a new main window as the program does, from the default settings and the stand-in port.</summary>
    Friend Function Fresh() As Main
        MyProject.Forms.Main = Nothing
        MyProject.Forms.SendOption = Nothing
        MyProject.Forms.AsciiOption = Nothing
        MySettings.Default.Reset()
        MySettings.Default.ComPort = Port
        Return Start()
    End Function

    ''' <summary>Starts a new main window from the settings as they stand.</summary>
    Friend Function Start() As Main
        MyProject.Forms.Main = Nothing
        MyProject.Forms.Main.Show()
        Device.DiscardInBuffer()
        Return MyProject.Forms.Main
    End Function

    ''' <summary>
    ''' Opens the port with btnRun, whose receive loop runs until the port closes. The steps run
    ''' from a timer inside that loop, 300 ms apart, and then btnStop closes the port.
    ''' </summary>
    Friend Sub WhileOpen(ByVal ParamArray steps() As Action)
        Dim m = MyProject.Forms.Main
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim i As Integer = 0
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               If i < steps.Length AndAlso failure Is Nothing Then
                                   Try
                                       steps(i)()
                                   Catch ex As Exception
                                       failure = ExceptionDispatchInfo.Capture(ex)
                                   End Try
                                   i += 1
                                   t.Start()
                               Else
                                   m.btnStop.PerformClick()
                               End If
                           End Sub
        t.Start()
        m.btnRun.PerformClick()
        t.Dispose()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Raises a control's event through its protected On method, as a click or a key would.</summary>
    Friend Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Writes bytes on the device side, for the program to receive.</summary>
    Friend Sub Send(ByVal ParamArray data() As Byte)
        Device.Write(data, 0, data.Length)
    End Sub

    ''' <summary>What the device has been sent since the last call, as hex like "31-0D".</summary>
    Friend Function Received() As String
        Dim data(Device.BytesToRead - 1) As Byte
        If data.Length > 0 Then Device.Read(data, 0, data.Length)
        Return BitConverter.ToString(data)
    End Function
End Module
