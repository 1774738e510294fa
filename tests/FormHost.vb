Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main form as the program does: its default instance, shown on one UI
''' thread with a message loop, reading WMI through the stand-in from a file of the test's own.
''' </summary>
Friend Module FormHost
    Private ReadOnly host As Control = StartUiThread()

    Private Function StartUiThread() As Control
        Dim ready As New ManualResetEvent(False)
        Dim marshal As Control = Nothing
        Dim ui As New Thread(Sub()
                                 marshal = New Control()
                                 marshal.CreateControl()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
        Return marshal
    End Function

    Public Function OnUi(Of T)(work As Func(Of T)) As T
        Return CType(Answer(host.BeginInvoke(work)), T)
    End Function

    Public Sub OnUi(work As Action)
        Answer(host.BeginInvoke(work))
    End Sub

    ''' <summary>
    ''' An exception in a timer tick ends the UI thread under Mono; the test then fails here
    ''' instead of waiting for it for ever.
    ''' </summary>
    Private Function Answer(pending As IAsyncResult) As Object
        If Not pending.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The UI thread did not answer")
        Return host.EndInvoke(pending)
    End Function

    Public Sub WaitFor(condition As Func(Of Boolean), what As String)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(30)
        While Not OnUi(condition)
            If DateTime.Now > deadline Then Throw New TimeoutException("Timed out waiting for " & what)
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>
    ''' Two batteries with every row that the details panel matches on; the first is selected.
    ''' </summary>
    Public Function Batteries(percent As Integer, status As String) As String
        Return String.Join(vbLf,
            "[Win32_Battery]", "Name=Primary Battery", "Caption=Internal Battery", "DeviceID=1234Primary",
            "Status=" & status, "Availability=2", "BatteryStatus=2", "Chemistry=6", "DesignVoltage=11100",
            "EstimatedChargeRemaining=" & percent, "EstimatedRunTime=95",
            "[Win32_Battery]", "Name=Secondary Battery", "DeviceID=5678Secondary", "Status=OK",
            "Availability=3", "BatteryStatus=2", "Chemistry=8", "DesignVoltage=7400", "EstimatedChargeRemaining=58",
            "[root\WMI:BatteryStaticData]", "UniqueID=1234Primary-ACME", "Tag=1", "DesignedCapacity=57000",
            "DesignVoltage=11100", "ManufactureName=ACME Cells", "DefaultAlert1=5700", "DefaultAlert2=2850",
            "SerialNumber=SN-0001",
            "[root\WMI:BatteryStatus]", "Voltage=11100", "ChargeRate=15000", "DischargeRate=0",
            "[root\WMI:BatteryFullChargedCapacity]", "Tag=2", "FullChargedCapacity=33000",
            "[root\WMI:BatteryFullChargedCapacity]", "Tag=1", "FullChargedCapacity=50000",
            "[root\WMI:MSAcpi_ThermalZoneTemperature]", "CurrentTemperature=3032")
    End Function

    ''' <summary>
    ''' Writes the test's WMI data, points the stand-in at it, and shows Form1 once its battery
    ''' list has loaded.
    ''' </summary>
    Public Function OpenForm1(wmiData As String) As Form1
        Dim dataFile As String = Path.GetTempFileName()
        File.WriteAllText(dataFile, wmiData)
        Environment.SetEnvironmentVariable("WMI_DATA", dataFile)
        Dim form As Form1 = OnUi(Function()
                                     Dim main As Form1 = Global.uBattery.My.Forms.Form1
                                     ' Mono records the thread that owns a form when its handle is first
                                     ' asked for, and Show alone may leave that until after Load. Until
                                     ' then, Invoke from the threads Form1_Load starts runs on their own
                                     ' thread, and the sampler can stall.
                                     Dim handle As IntPtr = main.Handle
                                     main.Show()
                                     Return main
                                 End Function)
        WaitFor(Function() form.ComboBox1.SelectedIndex = 0, "the battery list")
        Return form
    End Function

    Public Sub EditWmiData(wmiData As String)
        File.WriteAllText(Environment.GetEnvironmentVariable("WMI_DATA"), wmiData)
    End Sub

    Public Sub CloseForm(form As Form)
        OnUi(Sub() form.Close())
    End Sub

    Public Function Snapshots(form As Form1) As List(Of Bitmap)
        Return DirectCast(Member(form, "bitmapList"), List(Of Bitmap))
    End Function

    ''' <summary>
    ''' Form1's own private members, for the parts a test must not reach through a dialog.
    ''' </summary>
    Public Function Member(form As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    Public Sub CallPrivate(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Sub
End Module

''' <summary>
''' Closes every window a test left open, so the next test gets a fresh Form1, and gives the
''' closed form's worker threads a moment to end before the next one opens.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
                 For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                     open.Close()
                 Next
             End Sub)
        Thread.Sleep(1000)
    End Sub
End Class
