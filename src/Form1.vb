' Lists the machine's batteries from WMI, watches the selected one once a second on a background
' thread, and turns its charge history into a stream of graph frames that can be saved to a file
' and replayed later. Form1_Load starts LoadBatteryInfo on its own thread; that fills ComboBox1
' and calls mulai, which seeds batteryData and starts UpdateBatteryStatus on batteryThread. Each
' pass of that loop appends a percentage to batteryData, starts GetBatteryInfo on a fresh thread
' for the detail labels, and draws a frame with DrawGraph. DrawGraph appends each frame to
' bitmapList, which bsave writes with BinaryFormatter and bload reads back through
' BitmapListBinder for replay by Timer1 and TrackBar1. Worker threads reach the controls only
' through Invoke, and batteryData is locked wherever it is cleared or appended in the loop.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.Threading
Imports System.Management
Imports System.Drawing.Drawing2D

Public Class Form1
    Private countdownTime As Integer
    Private lastElapsedTime As Integer
    ''' <summary>
    ''' Thread running the UpdateBatteryStatus loop, started by mulai and aborted by bstop, stopmon,
    ''' LoadBitmapList, the 901-second cutoff and FormClosing.
    ''' </summary>
    Private batteryThread As Thread
    ''' <summary>
    ''' Ends the UpdateBatteryStatus loop at the end of its current pass when True. FormClosing sets
    ''' it, and mulai clears it before it starts a new loop thread.
    ''' </summary>
    Private cancelUpdate As Boolean = False
    ''' <summary>
    ''' Rolling charge samples, each from 0 to 100. mulai seeds 20 of them, and the poll loop drops
    ''' the oldest before each append once there are 20, so the list never grows past 20 that way.
    ''' ResetBatteryGraph empties it.
    ''' </summary>
    Private batteryData As New List(Of Integer)()
    ''' <summary>
    ''' Written by the poll loop from Win32_Battery.BatteryStatus and read by GetBatteryInfo to
    ''' choose between the A/C Power and Battery texts, so it reflects the most recent pass.
    ''' </summary>
    Private isCharging As Boolean = False
    Private lastBatteryStatus As Integer = -1
    Private lastUpdateTime As DateTime = DateTime.Now
    Private batteryNotChangingDuration As Integer = 0
    Private batteryDeclineDuration As Integer = 0
    ''' <summary>
    ''' Holds only the newest detail thread, because StartBatteryInfoThread replaces it on every
    ''' call.
    ''' </summary>
    Private batteryInfoThread As Thread
    ''' <summary>
    ''' Fills the detail labels for the battery chosen in ComboBox1. It runs on the threads started
    ''' by StartBatteryInfoThread and also on the UI thread through LoadBatteryInfo and the
    ''' SelectedIndexChanged handler, so every control write goes through Invoke. The battery is
    ''' found in Win32_Battery by Name, and its DeviceID, DesignVoltage and a Tag link it to rows in
    ''' the root\WMI classes. Each of those sections has its own Try, so one failing class leaves
    ''' the others shown, and the outer Catch drops any other error without a message.
    ''' </summary>
    Private Sub GetBatteryInfo()
        Try
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Battery")
            Dim batteryCollection As ManagementObjectCollection = searcher.Get()

            ' -1 means nothing is selected, and the method then returns before it uses any query
            ' result.
            Dim SelectedIndex As Integer = -1
            If InvokeRequired Then
                Invoke(Sub() SelectedIndex = ComboBox1.SelectedIndex)
            Else
                SelectedIndex = ComboBox1.SelectedIndex
            End If

            If SelectedIndex = -1 Then
                Exit Sub
            End If

            For Each Device As ManagementObject In batteryCollection
                ' The Win32_Battery row is matched by its display Name against the selected combo
                ' text. The Exit For at the end of this block means only the first row with that
                ' name is used.
                If Device("Name").ToString() = ComboBox1.Items(SelectedIndex).ToString() Then
                    Dim Technology As String
                    Dim Percent As Integer
                    Dim PercentText As String
                    Dim Status As String
                    ' DesignVoltage is in millivolts, so 11100 gives Volts = 11.1, shown as
                    ' "11.100 V". Volts is also the divisor for the mAh figures below.
                    Dim designVoltage As Integer = Convert.ToInt32(Device("DesignVoltage"))
                    Dim Volts As Double = designVoltage / 1000.0
                    ' Invoke runs synchronously, so Technology, Status, Percent and PercentText
                    ' are all set inside this lambda before the final Invoke block reads
                    ' PercentText.
                    Invoke(Sub()
                               TextBox1.Text = Volts.ToString("F3") & " V"
                               TextBox2.Text = Device("Name")

                               Dim chemistry As Integer = Convert.ToInt32(Device("Chemistry"))
                               Technology = GetBatteryTechnology(chemistry)
                               TextBox3.Text = Device("Caption")
                               TextBox4.Text = Device("Status")

                               Status = TextBox4.Text
                               ' EstimatedChargeRemaining is capped at 100. PercentText takes its
                               ' string form, which is later turned back into a number by CDbl.
                               Percent = Convert.ToUInt32(Device("EstimatedChargeRemaining"))
                               If Percent > 100 Then
                                   Percent = 100
                               End If
                               PercentText = Percent

                               lbchemistry.Text = Technology

                               ' Only "OK" maps to "Normal" with the default background. Each
                               ' other listed WMI status text is shown with an IndianRed
                               ' background, and any unlisted text shows "N/A" and leaves the
                               ' background as it was.
                               If Status = "OK" Then
                                   Label17.Text = "Normal"
                                   Label17.BackColor = SystemColors.Control
                               ElseIf Status = "Error" Then
                                   Label17.Text = "Error"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Degraded" Then
                                   Label17.Text = "Degraded"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Unknown" Then
                                   Label17.Text = "Unknown"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Pred Fail" Then
                                   Label17.Text = "Pred Fail"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Starting" Then
                                   Label17.Text = "Starting"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Stopping" Then
                                   Label17.Text = "Stopping"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Service" Then
                                   Label17.Text = "Service"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Stressed" Then
                                   Label17.Text = "Stressed"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "NonRecover" Then
                                   Label17.Text = "NonRecover"
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "No Contact" Then
                                   Label17.Text = "No Contact "
                                   Label17.BackColor = Color.IndianRed
                               ElseIf Status = "Lost Comm" Then
                                   Label17.Text = "Lost Comm"
                                   Label17.BackColor = Color.IndianRed
                               Else
                                   Label17.Text = "N/A"
                               End If
                           End Sub)

                    ' Tag of the matching BatteryStaticData row. It is the key used to pick the
                    ' BatteryFullChargedCapacity row below, so this block has to run first.
                    Dim batteryTag As String = Nothing
                    Try
                        Dim staticDataSearcher As New ManagementObjectSearcher("root\WMI", "SELECT * FROM BatteryStaticData")
                        For Each obj As ManagementObject In staticDataSearcher.Get()
                            Dim uniqueIdString As String = obj("UniqueID").ToString()

                            ' A static-data row belongs to this battery when its UniqueID text
                            ' contains the Win32_Battery DeviceID. The first such row is used.
                            If uniqueIdString IsNot Nothing AndAlso uniqueIdString.Contains(Device("DeviceID").ToString()) Then
                                batteryTag = Convert.ToString(obj("Tag"))
                                Dim DesignedCapacity As Object = obj("DesignedCapacity")
                                Dim Manufacturer As Object = obj("ManufactureName")
                                Dim WarningLevel As Object = obj("DefaultAlert1")
                                Dim LowLevel As Object = obj("DefaultAlert2")
                                Dim SerialNumber As Object = obj("SerialNumber")
                                Dim UniqueId As Object = obj("UniqueID")

                                If DesignedCapacity IsNot Nothing Then
                                    Dim capacityValue As Double = Convert.ToDouble(DesignedCapacity)
                                    ' DesignedCapacity is in mWh, so dividing by volts gives mAh.
                                    ' For example, 50000 mWh at 11.1 V shows "50000 mWh (4504.50
                                    ' mAh)".
                                    Dim CapacityMah As Double = capacityValue / Volts
                                    Invoke(Sub()
                                               Label13.Text = DesignedCapacity & " mWh (" & CapacityMah.ToString("F2") & " mAh)"
                                               Label5.Text = If(Manufacturer IsNot Nothing, Manufacturer.ToString(), "Unknown")
                                               ' DefaultAlert1 is shown after "W:" and
                                               ' DefaultAlert2 after "L:", each as its raw value.
                                               Label33.Text = "W:" & WarningLevel & " / L:" & LowLevel
                                               Label35.Text = SerialNumber
                                               Label37.Text = UniqueId
                                           End Sub)
                                End If
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Console.WriteLine("Error: " & ex.Message)
                    End Try

                    Try
                        Dim chargeRateManagementSearcher As New ManagementObjectSearcher("root\WMI", "SELECT * FROM BatteryStatus")
                        Dim voltage As String

                        For Each obj As ManagementObject In chargeRateManagementSearcher.Get()
                            voltage = obj("Voltage").ToString()

                            ' The BatteryStatus row is picked by a text match: its Voltage string
                            ' must contain the DesignVoltage digits of the chosen battery. It is
                            ' not a numeric comparison.
                            If voltage.Contains(Device("DesignVoltage").ToString()) Then
                                Dim ChargeRate As Integer
                                Dim DischargeRate As Integer

                                Dim chargeValue As String = obj("ChargeRate").ToString()
                                Dim dischargeValue As String = obj("DischargeRate").ToString()

                                ' Both rates must parse as integers, or all four rate fields show
                                ' "N/A" together.
                                If Integer.TryParse(chargeValue, ChargeRate) AndAlso Integer.TryParse(dischargeValue, DischargeRate) Then
                                    Invoke(Sub()
                                               Label1.Text = ChargeRate.ToString() & " mW"
                                               toolchargerate.Text = ChargeRate.ToString() & " mW"
                                               Label31.Text = DischargeRate.ToString() & " mW"
                                               tooldischargerate.Text = DischargeRate.ToString() & " mW"
                                           End Sub)
                                Else
                                    Invoke(Sub()
                                               Label1.Text = "N/A"
                                               Label31.Text = "N/A"
                                               toolchargerate.Text = "N/A"
                                               tooldischargerate.Text = "N/A"
                                           End Sub)
                                End If

                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Console.WriteLine("Error: " & ex.Message)
                    End Try

                    Try
                        Dim fullChargeSearcher As New ManagementObjectSearcher("Root\WMI", "SELECT * FROM BatteryFullChargedCapacity")
                        For Each obj As ManagementObject In fullChargeSearcher.Get()
                            Dim tag As String = obj("Tag").ToString()
                            ' The BatteryFullChargedCapacity row used is the one with the Tag of
                            ' the BatteryStaticData row found above.
                            If tag = batteryTag Then
                                Dim FullChargedCapacity As Integer = Convert.ToInt32(obj("FullChargedCapacity"))
                                Dim designVoltageValue As Double = Volts
                                Try

                                    ' The voltage used for the mAh figure is replaced by the
                                    ' DesignVoltage of the first BatteryStaticData row, whichever
                                    ' battery that row belongs to. If this query throws, Label29
                                    ' briefly shows "N/A", and then the division below overwrites
                                    ' it using Volts.
                                    Dim searchdesignVoltage As New ManagementObjectSearcher("Root\WMI", "SELECT * FROM BatteryStaticData")
                                    For Each items As ManagementObject In searchdesignVoltage.Get()
                                        designVoltageValue = Convert.ToDouble(items("DesignVoltage")) / 1000.0

                                        Exit For
                                    Next
                                Catch ex As Exception
                                    Invoke(New MethodInvoker(Sub() Label29.Text = "N/A"))
                                End Try

                                ' For example, 45000 mWh at 11.1 V gives 4054.05 mAh after
                                ' rounding to two places.
                                Dim FullChargeMah As Double = FullChargedCapacity / designVoltageValue
                                Invoke(New MethodInvoker(Sub() Label29.Text = FullChargedCapacity & " mWh (" & Math.Round(FullChargeMah, 2) & " mAh)"))

                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Invoke(New MethodInvoker(Sub() Label29.Text = "N/A"))
                    End Try

                    Try

                        ' RunTimeObject is read inside the MethodInvoker, so the EstimatedRunTime
                        ' lookup and its formatting both happen on the UI thread.
                        Dim runTimeSearcher As New ManagementObjectSearcher("SELECT * FROM CIM_Battery")
                        Dim RunTimeObject As ManagementObject
                        For Each RunTimeObject In runTimeSearcher.Get()
                            Dim deviceID As String = RunTimeObject("DeviceID").ToString()

                            If deviceID.Contains(Device("DeviceID").ToString()) Then
                                Invoke(New MethodInvoker(Sub()
                                                             Dim runTime As Object = RunTimeObject("EstimatedRunTime")
                                                             Dim minutes As Double
                                                             Dim runTimeValue As Long
                                                             Dim hours, remainingMinutes, totalMinutes As Integer
                                                             ' 71582788 minutes is what WMI reports when the run
                                                             ' time is unknown, as on A/C power, and shows N/A.
                                                             If runTime IsNot Nothing AndAlso Convert.ToInt64(runTime) <> 71582788 Then
                                                                 runTimeValue = Convert.ToInt64(runTime)
                                                                 ' Values above 60000 are treated as milliseconds and
                                                                 ' rounded to whole minutes. Smaller values are taken
                                                                 ' as minutes already. For example, 7200000 gives 120
                                                                 ' minutes, shown as "2 hours 0 minutes".
                                                                 If runTimeValue > 60000 Then
                                                                     minutes = Math.Round(runTimeValue / 60000)
                                                                 Else
                                                                     minutes = runTimeValue
                                                                 End If
                                                                 If minutes >= 60 Then
                                                                     hours = CInt(Math.Floor(minutes / 60))
                                                                     ' The leftover minutes are whole. For example, 95
                                                                     ' minutes gives "1 hours 35 minutes".
                                                                     remainingMinutes = CInt(minutes Mod 60)
                                                                     Label10.Text = hours.ToString() & " hours " & remainingMinutes.ToString() & " minutes"
                                                                 Else
                                                                     ' Below an hour the minutes are rounded and shown
                                                                     ' alone. For example, 45 becomes "45 minutes".
                                                                     totalMinutes = CInt(Math.Round(minutes))
                                                                     Label10.Text = totalMinutes.ToString() & " minutes"
                                                                 End If
                                                             Else
                                                                 Label10.Text = "N/A"
                                                             End If
                                                         End Sub))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Console.WriteLine("Error: " & ex.Message)
                    End Try

                    ' The power text comes from isCharging, which the poll loop set, together with
                    ' the percentage read above. A value of exactly 100 shows "Full". For example,
                    ' charging at 80 shows "80%" with a lime A/C Power label and the plug image.
                    ' Discharging clears the image and restores the default colour.
                    Invoke(Sub()
                               If isCharging Then
                                   If CDbl(PercentText) = 100 Then
                                       lbstatus.Text = "Full"
                                       Label23.Text = "A/C Power"
                                       toolpower.Text = "A/C Power"
                                       Label23.Image = My.Resources.plug
                                       Label23.BackColor = Color.Lime
                                       Me.Text = "uBattery - [Full] A/C Power"
                                   Else
                                       lbstatus.Text = PercentText & "%"
                                       Label23.Text = "A/C Power"
                                       toolpower.Text = "A/C Power"
                                       Label23.Image = My.Resources.plug
                                       Label23.BackColor = Color.Lime
                                       Me.Text = "uBattery - [" & PercentText & "%] A/C Power"
                                   End If
                               Else
                                   If CDbl(PercentText) = 100 Then
                                       lbstatus.Text = "Full"
                                       Label23.Text = "Battery"
                                       toolpower.Text = "Battery"
                                       Label23.Image = Nothing
                                       Label23.BackColor = SystemColors.Control
                                       Me.Text = "uBattery - [Full]"
                                   Else
                                       lbstatus.Text = PercentText & "%"
                                       Label23.Text = "Battery"
                                       toolpower.Text = "Battery"
                                       Label23.Image = Nothing
                                       Label23.BackColor = SystemColors.Control
                                       Me.Text = "uBattery - [" & PercentText & "%]"
                                   End If
                               End If
                           End Sub)

                    ' Stops after the first battery whose name matched, even if another row has
                    ' the same name.
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps the Win32_Battery Chemistry code to a name. For example, 6 gives "Lithium-ion". Codes
    ''' outside 1 to 8 give "Unknown Technology".
    ''' </summary>
    Public Function GetBatteryTechnology(ByVal value As Integer) As String
        Select Case value
            Case 1
                Return "Other"
            Case 2
                Return "Unknown"
            Case 3
                Return "Lead Acid"
            Case 4
                Return "Nickel Cadmium"
            Case 5
                Return "Nickel Metal Hydride"
            Case 6
                Return "Lithium-ion"
            Case 7
                Return "Zinc air"
            Case 8
                Return "Lithium Polymer"
            Case Else
                Return "Unknown Technology"
        End Select
    End Function

    ''' <summary>
    ''' Horizontal scroll offset of the dashed grid. DrawGraph advances it by 2 px a frame and wraps
    ''' it at the 60 px grid spacing.
    ''' </summary>
    Private backgroundOffset As Integer = 0
    Private isRunning As Boolean = False
    ''' <summary>
    ''' Measures monitoring time for the 15-minute cutoff. The poll loop calls Start on every pass,
    ''' which only has an effect when it is stopped. A change of battery and LoadBatteryInfo stop
    ''' it.
    ''' </summary>
    Private stopwatch As New Stopwatch()

    ''' <summary>
    ''' Clears the samples and the frame list under the batteryData lock, then draws once on the UI
    ''' thread. With no samples, that frame shows only the grid and text, and DrawGraph stores it as
    ''' the new first frame.
    ''' </summary>
    Private Sub ResetBatteryGraph()
        SyncLock batteryData
            batteryData.Clear()
            bitmapList.Clear()
        End SyncLock
        Invoke(Sub() DrawGraph())
    End Sub
    Private Sub SaveBitmapListAsync(ByVal filePath As String)
        Dim saveThread As New Thread(Sub()
                                         SaveBitmapList(filePath)
                                     End Sub)
        saveThread.Start()
    End Sub
    ''' <summary>
    ''' Serializes the whole frame list with BinaryFormatter. FileMode.Create replaces any existing
    ''' file, and a failure is reported in a message box.
    ''' </summary>
    Private Sub SaveBitmapList(ByVal filePath As String)
        Try
            Using fileStream As New FileStream(filePath, FileMode.Create)
                Dim binaryFormatter As New BinaryFormatter()
                binaryFormatter.Serialize(fileStream, bitmapList)
            End Using

        Catch ex As Exception
            MsgBox("Error saat menyimpan: " & ex.Message)
        End Try
    End Sub


    Private currentImageIndex As Integer = 0
    Private staticTime As String = String.Empty
    ''' <summary>
    ''' Creates a new background thread on every call without waiting for the one before it, so
    ''' detail queries from successive passes can overlap.
    ''' </summary>
    Private Sub StartBatteryInfoThread()
        batteryInfoThread = New Thread(AddressOf GetBatteryInfo)
        batteryInfoThread.IsBackground = True
        batteryInfoThread.Start()
    End Sub
    Private Sub ShowImageAtIndex(index As Integer)
        Try

            ' Out-of-range indexes are ignored. A valid index shows that frame but moves TrackBar1
            ' to the last frame.
            If index >= 0 AndAlso index < bitmapList.Count Then
                PictureBox1.Image = bitmapList(index)
                TrackBar1.Value = bitmapList.Count - 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadBitmapListAsync(ByVal filePath As String)
        Dim loadThread As New Thread(Sub()
                                         LoadBitmapList(filePath)
                                     End Sub)
        loadThread.Start()
    End Sub
    ''' <summary>
    ''' Puts the form into replay mode. It stops the poll thread and Timer1, clears the frame list,
    ''' and blanks the display. notdetected and ResetBatteryGraph use Invoke, so this is fine on the
    ''' load thread. The list is then replaced with the file's contents. The blank frame drawn by
    ''' ResetBatteryGraph is discarded when bitmapList is reassigned.
    ''' </summary>
    Private Sub LoadBitmapList(ByVal filePath As String)
        If batteryThread IsNot Nothing AndAlso batteryThread.IsAlive Then
            batteryThread.Abort()
        End If
        Timer1.Stop()
        bitmapList.Clear()
        Call notdetected()
        Call ResetBatteryGraph()
        Try
            Using fileStream As New FileStream(filePath, FileMode.Open)
                Dim binaryFormatter As New BinaryFormatter()
                ' The binder limits what the file may create to Bitmap, Bitmap arrays and List(Of
                ' Bitmap). Any other type name throws and ends up in the message box below.
                binaryFormatter.Binder = New BitmapListBinder()
                bitmapList = DirectCast(binaryFormatter.Deserialize(fileStream), List(Of Bitmap))
            End Using
            ' Replay needs at least two frames because Timer1 starts at index 1, skipping frame 0
            ' just as TrackBar1_Scroll_1 never shows below 1. Scrubbing and loading are turned off
            ' while a report is shown.
            If bitmapList.Count > 1 Then
                Invoke(Sub()
                           currentIndex = 1
                           Timer1.Start()
                           bstop.Text = "Restart"
                           bstop.Image = My.Resources.icons8_restart_20
                           lbstatus.Text = "N/A"
                           lbchemistry.Text = "N/A"
                           lbvolt.Text = "N/A"
                           Label15.Text = "N/A"
                           Label13.Text = "N/A"
                           Label10.Text = "N/A"
                           Label5.Text = "N/A"
                           Label35.Text = "N/A"
                           Label37.Text = "N/A"
                           Label23.Text = "N/A"
                           Label23.BackColor = SystemColors.Control
                           Label23.Image = Nothing
                           Label17.Text = "N/A"
                           Label33.Text = "N/A"
                           Label21.Text = "N/A"
                           Label29.Text = "N/A"
                           Label1.Text = "N/A"
                           Label31.Text = "N/A"
                           toolchargerate.Text = "N/A"
                           toolpower.Text = "N/A"
                           tooldischargerate.Text = "N/A"
                           Label9.Text = "00:00:00"
                           Label7.Text = "00:15:00"
                           TrackBar1.Enabled = False
                           bload.Enabled = False
                       End Sub)
            End If
        Catch ex As Exception
            MsgBox("Error saat membuka: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called by DrawGraph for every frame. It keeps TrackBar1's range and position at the newest
    ''' frame, so the scrubber follows live drawing. For example, with 5 frames the maximum and
    ''' value both become 4.
    ''' </summary>
    Private Sub AddBitmapToList(ByVal bmp As Bitmap)
        Try
            If Not (bmp Is Nothing) Then
                bitmapList.Add(bmp)
                TrackBar1.Maximum = bitmapList.Count - 1
                TrackBar1.Value = bitmapList.Count - 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Timer1's replay position in bitmapList. LoadBitmapList sets it back to 1 before starting the
    ''' timer.
    ''' </summary>
    Private currentIndex As Integer = 1
    ''' <summary>
    ''' Renders one frame of the graph into a new bitmap the size of PictureBox1, stores it in
    ''' bitmapList, and shows it. It reads and writes several controls, so callers run it on the UI
    ''' thread through Invoke. Besides drawing, it updates lbvolt and lbup, flips Label21's
    ''' background, and may stop Timer1.
    ''' </summary>
    Private Sub DrawGraph()
        Dim bitmap As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(bitmap)
        Dim fontTitle As New Font("Arial", 9, FontStyle.Bold)
        Dim percentageBrush As New SolidBrush(Color.Green)

        Dim gradientStart As New Point(PictureBox1.Width \ 2, 0)
        Dim gradientEnd As New Point(PictureBox1.Width \ 2, PictureBox1.Height)
        Dim backgroundBrush As New Drawing2D.LinearGradientBrush(gradientStart, gradientEnd, Color.White, Color.LightGray)
        g.FillRectangle(backgroundBrush, 0, 0, PictureBox1.Width, PictureBox1.Height)

        ' Pixels kept free at the bottom. 0% sits at Height - 9 and 100% at y = 10.
        Dim markerBottomPos As Integer = 9

        Dim gridSpacing As Integer = 60
        ' Starting the vertical lines at the negative offset makes the grid drift 2 px to the left
        ' each frame. x never goes below -58, so the first colour index is 0.
        Dim horizontalMargin As Integer = -backgroundOffset

        Dim colors() As Color = {
            Color.DarkRed,
            Color.Red,
            Color.IndianRed,
            Color.MediumVioletRed,
            Color.PaleVioletRed,
            Color.OrangeRed
        }
        Dim colorCount As Integer = colors.Length

        For x As Integer = horizontalMargin To PictureBox1.Width Step gridSpacing
            Dim pen As New Pen(colors(x \ gridSpacing Mod colorCount), 1)
            pen.DashStyle = Drawing2D.DashStyle.DashDotDot
            g.DrawLine(pen, x, 0, x, PictureBox1.Height - markerBottomPos)
        Next

        Dim font8 As New Font("Arial", 8, FontStyle.Bold)
        Dim brush8 As New SolidBrush(Color.Black)
        For i As Integer = 0 To 10
            ' Places 11 horizontal scale lines, for 0 to 100%. For example, with a height of 509
            ' the usable span is 490, so the 50% line lands at 500 - 245 = 255.
            Dim y As Integer = PictureBox1.Height - markerBottomPos - (i * (PictureBox1.Height - markerBottomPos - 10) / 10)
            g.DrawString((i * 10).ToString(), font8, brush8, 0, y - 5)
            g.DrawLine(Pens.DarkGray, 10, y, PictureBox1.Width - 10, y)
        Next

        If batteryData.Count > 1 Then
            ' The width minus the 20 px margins is split into 25 slots, while batteryData holds at
            ' most 20 samples in normal running. For example, a width of 770 gives 750 / 25 = 30
            ' px between points.
            Dim pointSpacing As Integer = (PictureBox1.Width - 20) / 25
            Dim prevX, prevY As Integer
            Dim currX, currY As Integer

            For i As Integer = 0 To batteryData.Count - 1
                currX = 10 + i * pointSpacing
                ' Clamps the stored sample in place, so the list itself is changed, not only the
                ' drawn value.
                If batteryData(i) > 100 Then
                    batteryData(i) = 100
                End If
                ' Converts a percentage to y with the same scale as the grid. For example, 50% at
                ' a height of 509 gives 500 - 50 × 4.9 = 255.
                currY = PictureBox1.Height - markerBottomPos - (batteryData(i) * ((PictureBox1.Height - markerBottomPos - 10) / 100))

                If i > 0 Then
                    prevX = 10 + (i - 1) * pointSpacing
                    prevY = PictureBox1.Height - markerBottomPos - (batteryData(i - 1) * ((PictureBox1.Height - markerBottomPos - 10) / 100))
                    Dim p1 As New Point(prevX, prevY)
                    Dim p2 As New Point(currX, currY)
                    Dim batteryPen As New Pen(New Drawing2D.LinearGradientBrush(p1, p2, Color.Black, Color.Black), 3)
                    g.DrawLine(batteryPen, prevX, prevY, currX, currY)
                End If

                ' Copies the voltage text from TextBox1, which GetBatteryInfo fills, so lbvolt
                ' follows the latest detail read.
                lbvolt.Text = TextBox1.Text

                If i > 0 Then
                    ' The change from the previous sample labels the point and sets lbup. For
                    ' example, 57 followed by 58 gives "+ 1% - ↑ Up" and a green "↑ Power Up +
                    ' 1%". Points at 85% or more get their label below the point, so the text
                    ' stays inside the image, and a red vertical line marks the step.
                    Dim percentageChange As Integer = batteryData(i) - batteryData(i - 1)
                    If percentageChange <> 0 Then
                        Dim percentageChangeText As String = String.Empty
                        If percentageChange > 0 Then
                            fontTitle = New Font("Arial", 9, FontStyle.Bold)
                            percentageBrush = New SolidBrush(Color.Black)
                            percentageChangeText = "+ " & percentageChange.ToString() & "% - ↑ Up "
                            lbup.Text = "↑ Power Up " & "+ " & percentageChange.ToString() & "%"
                            lbup.ForeColor = Color.Green
                        Else
                            fontTitle = New Font("Arial", 9, FontStyle.Bold)
                            percentageBrush = New SolidBrush(Color.Black)
                            percentageChangeText = percentageChange.ToString() & "% - ↓ Down "
                            lbup.Text = "↓ Power Down " & percentageChange.ToString() & "%"
                            lbup.ForeColor = Color.Red
                        End If

                        If batteryData(i) >= 85 Then
                            g.DrawString(percentageChangeText, fontTitle, percentageBrush, currX + 10, currY + 5)
                        Else
                            g.DrawString(percentageChangeText, fontTitle, percentageBrush, currX + 10, currY - 15)
                        End If

                        Dim redLineX As Integer = currX + 10
                        Dim redPen As New Pen(Color.Red, 2)

                        g.DrawLine(redPen, redLineX, 0, redLineX, PictureBox1.Height - markerBottomPos)
                    Else
                        ' Any pair of equal neighbouring samples stops Timer1, the replay timer.
                        Timer1.Stop()
                    End If
                End If

            Next
        End If

        ' The offset cycles 0, 2, 4, up to 58, then back to 0.
        backgroundOffset = (backgroundOffset + 2) Mod gridSpacing
        isRunning = Not isRunning

        Dim darkRedBrush As New SolidBrush(Color.DarkRed)
        Dim redBrush As New SolidBrush(Color.Red)
        Dim blackBrush As New SolidBrush(Color.Black)
        Dim fontTime As New Font("Arial", 13, FontStyle.Bold)
        Dim fontRate As New Font("Arial", 10, FontStyle.Bold)
        Dim fontNormal As New Font("Arial", 9, FontStyle.Regular)
        Dim fontUpDown As New Font("Arial", 6.5, FontStyle.Bold)
        Dim currentTime As String = DateTime.Now.ToString("HH:mm:ss")
        ' The text column starts at width / 1.2. For example, a width of 770 puts it at x = 642.
        Dim position As Integer = CInt(PictureBox1.Width / 1.2)


        ' Label21's background flips between the default colour and yellow on each frame. Any
        ' other colour becomes yellow.
        If Label21.BackColor = SystemColors.Control Then
            Label21.BackColor = Color.Yellow
        ElseIf Label21.BackColor = Color.Yellow Then
            Label21.BackColor = SystemColors.Control
        Else
            If Label21.BackColor = SystemColors.Control Then
                Label21.BackColor = Color.Yellow
            Else
                Label21.BackColor = Color.Yellow
            End If
        End If

        ' The rate, elapsed time, clock and lbup texts are drawn at fixed pixel offsets above the
        ' bottom margin. They are copied from the labels as they stand at this moment.
        g.DrawString("Charge Rate", fontNormal, darkRedBrush, position, PictureBox1.Height - markerBottomPos - 450)
        g.DrawString(Label1.Text, fontRate, redBrush, position, PictureBox1.Height - markerBottomPos - 435)
        g.DrawString("Discharge Rate", fontNormal, darkRedBrush, position, PictureBox1.Height - markerBottomPos - 410)
        g.DrawString(Label31.Text, fontRate, redBrush, position, PictureBox1.Height - markerBottomPos - 395)
        g.DrawString(Label21.Text, fontTime, blackBrush, position, PictureBox1.Height - markerBottomPos - 60)
        g.DrawString(currentTime, fontTime, blackBrush, position, PictureBox1.Height - markerBottomPos - 40)
        g.DrawString(lbup.Text, fontUpDown, redBrush, position, PictureBox1.Height - markerBottomPos - 20)
        ' The frame is stored before it is shown, so the newest list entry always matches the
        ' picture on screen.
        AddBitmapToList(bitmap)
        PictureBox1.Image = bitmap
    End Sub

    ''' <summary>
    ''' Clears the graph picture and the three headline labels. It goes through Invoke, so any
    ''' thread can call it.
    ''' </summary>
    Public Sub notdetected()
        Invoke(Sub()
                   PictureBox1.Image = Nothing
                   lbstatus.Text = "-"
                   lbchemistry.Text = "-"
                   lbvolt.Text = "-"
               End Sub)
    End Sub

    ''' <summary>
    ''' The monitoring loop on batteryThread. Each pass enumerates Win32_Battery, and for every row
    ''' with a non-empty name it reads the selected battery's percentage, appends it to batteryData,
    ''' starts a detail thread and updates the elapsed time. Then, on the UI thread, it refreshes
    ''' the temperature, progress bar, icon and graph, but only for the row whose name matches the
    ''' selection. With several named batteries, several samples and detail threads are added in one
    ''' pass.
    ''' </summary>
    Private Sub UpdateBatteryStatus()
        ' The searcher is built once and its Get is run again on each pass, so every pass sees
        ' fresh values.
        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Battery")

        While Not cancelUpdate
            For Each obj As ManagementObject In searcher.Get()
                Dim DeviceName As String = obj("Name").ToString()

                If String.IsNullOrEmpty(DeviceName) Then
                    Continue For
                End If

                ' The percentage comes from the combo selection, not from obj, so every row in the
                ' pass records the selected battery's charge.
                Dim Percent As Integer = GetCurrentBatteryPercentage()

                Dim batteryStatus As Integer = Convert.ToInt32(obj("BatteryStatus"))

                ' In Win32_Battery, status 2 means the system is on A/C power, and only that value
                ' counts as charging here.
                isCharging = (batteryStatus = 2)

                If Percent < 0 Then
                    Percent = 0
                ElseIf Percent > 100 Then
                    Percent = 100
                End If

                SyncLock batteryData
                    ' Dropping the oldest sample before appending keeps the window at 20, with the
                    ' newest at the right-hand end of the graph.
                    If batteryData.Count >= 20 Then
                        batteryData.RemoveAt(0)
                    End If
                    batteryData.Add(Percent)
                End SyncLock

                Call StartBatteryInfoThread()

                stopwatch.Start()

                Dim elapsedTimeSpan As TimeSpan = stopwatch.Elapsed

                ' 901 seconds is just past the 15:00 target shown in Label7. At that point the
                ' display is blanked, the elapsed labels start blinking through Timer3, saving is
                ' enabled, and stopmon's click aborts this same thread.
                If elapsedTimeSpan.TotalSeconds >= 901 Then
                    stopwatch.Stop()
                    Invoke(Sub()
                               Label9.BackColor = Color.Yellow
                               Label7.BackColor = Color.Yellow
                               Timer3.Start()
                               bsave.Enabled = True
                               bstop.Text = "Restart"
                               bstop.Image = My.Resources.icons8_restart_20
                               lbstatus.Text = "N/A"
                               lbchemistry.Text = "N/A"
                               lbvolt.Text = "N/A"
                               Label15.Text = "N/A"
                               Label13.Text = "N/A"
                               Label10.Text = "N/A"
                               Label5.Text = "N/A"
                               Label35.Text = "N/A"
                               Label37.Text = "N/A"
                               Label23.Text = "N/A"
                               Label23.BackColor = SystemColors.Control
                               Label23.Image = Nothing
                               Label17.Text = "N/A"
                               Label33.Text = "N/A"
                               Label21.Text = "N/A"
                               Label29.Text = "N/A"
                               Label1.Text = "N/A"
                               Label31.Text = "N/A"
                               toolchargerate.Text = "N/A"
                               toolpower.Text = "N/A"
                               tooldischargerate.Text = "N/A"
                               stopmon.PerformClick()
                           End Sub)
                    If batteryThread.IsAlive Then
                        batteryThread.Abort()
                    End If
                End If

                ' Built from the elapsed time's parts. For example, 75 seconds shows "00:01:15".
                Dim ElapsedText As String = stopwatch.Elapsed.Hours.ToString("00") & ":" & stopwatch.Elapsed.Minutes.ToString("00") & ":" & stopwatch.Elapsed.Seconds.ToString("00")

                Invoke(Sub()
                           Label21.Text = ElapsedText
                           Label9.Text = ElapsedText
                       End Sub)

                Dim currentTime As DateTime = DateTime.Now
                Dim exactTime As DateTime = CDate(currentTime.ToString("HH:mm:ss"))
                lastBatteryStatus = Percent
                lastUpdateTime = exactTime

                ' Everything in this block, including the thermal-zone WMI query, runs on the UI
                ' thread through one synchronous Invoke.
                Invoke(Sub()
                           If ComboBox1.Items.Count > 0 AndAlso ComboBox1.SelectedItem IsNot Nothing Then
                               Dim selectedBattery As String = ComboBox1.SelectedItem.ToString()
                               Try
                                   Dim temperatureSearcher As New ManagementObjectSearcher("root\WMI", "SELECT * FROM MsAcpi_ThermalZoneTemperature")
                                   Dim temperatureCollection As ManagementObjectCollection = temperatureSearcher.Get()
                                   If temperatureCollection.Count > 0 Then
                                       For Each temperatureObj As ManagementObject In temperatureSearcher.Get()
                                           Dim rawTemperature As UInteger = CUInt(temperatureObj("CurrentTemperature"))
                                           ' MSAcpi_ThermalZoneTemperature reports tenths of a
                                           ' kelvin. For example, 3032 gives (3032 - 2732) / 10 =
                                           ' 30.0 °C. With several zones, each one overwrites the
                                           ' label, so the last zone is shown.
                                           Dim celsius As Double = (rawTemperature - 2732) / 10
                                           Label15.Text = celsius.ToString("F1") & " °C"
                                       Next
                                   Else
                                       Label15.Text = "N/A"
                                   End If
                               Catch ex As Exception
                                   Label15.Text = "N/A"
                               End Try

                               ' Only the selected battery drives the progress bar, title, icon
                               ' and graph. DrawGraph therefore runs once per pass for each row
                               ' with that name.
                               If DeviceName = selectedBattery Then
                                   If Percent < 0 Then
                                       Percent = 0
                                   ElseIf Percent > 100 Then
                                       Percent = 100
                                   End If
                                   ProgressBar1.Value = Percent
                                   If Percent = 100 Then
                                       Me.Text = "uBattery - [Full]"
                                   Else
                                       Me.Text = "uBattery - [" & Percent & "%]"
                                   End If

                                   ' Picks the icon for the band the value falls in. For example,
                                   ' 27 uses the 30 image and 85 uses the 90 image. At 100 the
                                   ' status reads "Full", and its background alternates lime and
                                   ' default on each pass.
                                   If ProgressBar1.Value >= 0 AndAlso ProgressBar1.Value <= 4 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__5__
                                   ElseIf ProgressBar1.Value >= 5 AndAlso ProgressBar1.Value <= 14 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__15__
                                   ElseIf ProgressBar1.Value >= 15 AndAlso ProgressBar1.Value <= 24 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__25__
                                   ElseIf ProgressBar1.Value >= 25 AndAlso ProgressBar1.Value <= 29 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__30__
                                   ElseIf ProgressBar1.Value >= 30 AndAlso ProgressBar1.Value <= 39 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__40__
                                   ElseIf ProgressBar1.Value >= 40 AndAlso ProgressBar1.Value <= 49 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__50__
                                   ElseIf ProgressBar1.Value >= 50 AndAlso ProgressBar1.Value <= 59 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__60__
                                   ElseIf ProgressBar1.Value >= 60 AndAlso ProgressBar1.Value <= 69 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__70__
                                   ElseIf ProgressBar1.Value >= 70 AndAlso ProgressBar1.Value <= 79 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__75__
                                   ElseIf ProgressBar1.Value >= 80 AndAlso ProgressBar1.Value <= 89 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__90__
                                   ElseIf ProgressBar1.Value >= 90 AndAlso ProgressBar1.Value <= 99 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__95__
                                   ElseIf ProgressBar1.Value = 100 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__100__
                                       lbstatus.Text = "Full"
                                       If lbstatus.BackColor = SystemColors.Control Then
                                           lbstatus.BackColor = Color.Lime
                                       ElseIf lbstatus.BackColor = Color.Lime Then
                                           lbstatus.BackColor = SystemColors.Control
                                       Else
                                           lbstatus.BackColor = SystemColors.Control
                                       End If
                                   ElseIf ProgressBar1.Value = 0 Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__0__
                                   ElseIf isCharging Then
                                       PictureBox2.Image = My.Resources.Battery_Indicator__0__
                                   Else
                                       PictureBox2.Image = My.Resources.Battery_Indicator__0__
                                   End If

                                   DrawGraph()
                               End If
                           End If
                       End Sub)
            Next

            ' Passes are one second apart plus the time the queries take. That pace sets both the
            ' sample rate and the frame rate.
            Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Setting cancelUpdate lets the loop end after its current pass, and any error from the abort
    ''' attempt is ignored.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        cancelUpdate = True
        Try
            If batteryThread IsNot Nothing AndAlso batteryThread.IsAlive Then
                batteryThread.Abort()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Seeds batteryData with 20 copies of the current percentage, so the first graph is a flat
    ''' line across 20 points. For example, 57 gives twenty 57s. It starts the poll thread only when
    ''' none is alive, clearing cancelUpdate first so the new loop runs.
    ''' </summary>
    Public Sub mulai()

        Dim currentBatteryPercentage As Integer = GetCurrentBatteryPercentage()

        batteryData.Clear()

        For i As Integer = 1 To 20
            batteryData.Add(currentBatteryPercentage)
        Next

        If batteryThread Is Nothing OrElse Not batteryThread.IsAlive Then
            cancelUpdate = False
            batteryThread = New Thread(AddressOf UpdateBatteryStatus)
            batteryThread.IsBackground = True
            batteryThread.Start()
        End If

    End Sub

    ''' <summary>
    ''' Runs on the thread started by Form1_Load. It switches ComboBox1 to owner drawing, lists
    ''' every Win32_Battery name, or a "No Battery Found" placeholder, starts monitoring, and then
    ''' selects the first entry and shows its details and a fresh graph. On this thread
    ''' InvokeRequired is True, so the Invoke branches are the ones taken.
    ''' </summary>
    Private Sub LoadBatteryInfo()

        Invoke(Sub()
                   ComboBox1.DrawMode = DrawMode.OwnerDrawFixed
                   AddHandler ComboBox1.DrawItem, AddressOf ComboBox1_DrawItem
               End Sub)

        If InvokeRequired Then
            Invoke(Sub() ComboBox1.Items.Clear())
        Else
            ComboBox1.Items.Clear()
        End If

        Try
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Battery")
            Dim batteryFound As Boolean = False
            For Each obj As ManagementObject In searcher.Get()
                Dim Name As String = obj("Name").ToString()

                If InvokeRequired Then
                    Invoke(Sub() ComboBox1.Items.Add(Name))
                Else
                    ComboBox1.Items.Add(Name)
                End If

                batteryFound = True
            Next

            If Not batteryFound Then
                If InvokeRequired Then
                    Invoke(Sub() ComboBox1.Items.Add("No Battery Found"))
                Else
                    ComboBox1.Items.Add("No Battery Found")
                End If
            End If

            ' This runs before any item is selected, so the percentage read here finds no match
            ' and is 0. The seeded samples are cleared again by ResetBatteryGraph below.
            mulai()
        Catch ex As Exception
        End Try

        If InvokeRequired Then
            Invoke(Sub()
                       If ComboBox1.Items.Count > 0 Then
                           ComboBox1.SelectedIndex = 0
                           notdetected()
                           ' Called inside Invoke, so GetBatteryInfo and its WMI queries run on
                           ' the UI thread, and its own Invoke calls run straight away.
                           GetBatteryInfo()
                           ResetBatteryGraph()
                       End If
                   End Sub)
        Else
            If ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = 0
                stopwatch.Stop()
                notdetected()
                GetBatteryInfo()
                ResetBatteryGraph()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Parenting lbup to PictureBox1 lays the label over the graph. Battery discovery is moved to
    ''' another thread so the form appears without waiting on WMI.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call tooltipcomp()
        lbup.Parent = PictureBox1
        Dim loadThread As New Thread(AddressOf LoadBatteryInfo)
        loadThread.Start()
    End Sub

    ''' <summary>
    ''' Returns the selected battery's EstimatedChargeRemaining, clamped to 0 to 100, from the first
    ''' Win32_Battery row with the selected name. The selection is read through Invoke, so any
    ''' thread can call it. No selection, no matching name, or any error all return 0, the same as
    ''' an empty battery.
    ''' </summary>
    Private Function GetCurrentBatteryPercentage() As Integer
        Try
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Battery")
            Dim batteryCollection As ManagementObjectCollection = searcher.Get()

            Dim SelectedName As String = String.Empty
            Invoke(Sub()
                       If ComboBox1.SelectedItem IsNot Nothing Then
                           SelectedName = ComboBox1.SelectedItem.ToString()
                       End If
                   End Sub)

            For Each battery As ManagementObject In batteryCollection
                Dim batteryName As String = battery("Name").ToString()

                If batteryName = SelectedName Then
                    Dim estimatedChargeRemaining As Integer = Convert.ToInt32(battery("EstimatedChargeRemaining"))

                    If estimatedChargeRemaining < 0 Then
                        estimatedChargeRemaining = 0
                    ElseIf estimatedChargeRemaining > 100 Then
                        estimatedChargeRemaining = 100
                    End If
                    Invoke(Sub()
                           End Sub)

                    Return estimatedChargeRemaining
                End If
            Next
        Catch ex As Exception
        End Try

        Return 0
    End Function


    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ActiveControl = Nothing
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As EventArgs)

        Me.ActiveControl = Nothing

    End Sub

    ''' <summary>
    ''' Copies the estimated run-time text to the clipboard without a confirmation.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        Clipboard.SetText(Label10.Text)
    End Sub

    ''' <summary>
    ''' Frame 0 is never shown while scrubbing, because a value below 1 is raised to 1. Values
    ''' outside the list are ignored.
    ''' </summary>
    Private Sub TrackBar1_Scroll_1(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.Scroll
        Try
            If TrackBar1.Value < 1 Then
                TrackBar1.Value = 1
            End If

            If TrackBar1.Value >= 1 AndAlso TrackBar1.Value < bitmapList.Count Then
                PictureBox1.Image = bitmapList(TrackBar1.Value)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Draws each combo entry with a 16×16 battery icon, followed by its text, vertically centred
    ''' and starting 5 px after the icon. e.Index is negative when there is no item to draw, and
    ''' then nothing is drawn.
    ''' </summary>
    Private Sub ComboBox1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox1.DrawItem
        If e.Index < 0 Then
            Return
        End If

        e.DrawBackground()

        Dim iconRect As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top, 16, 16)
        e.Graphics.DrawImage(My.Resources.battery_status, iconRect)

        Dim itemText As String = CStr(ComboBox1.Items(e.Index))
        Dim myTextBound As New Rectangle(iconRect.Right + 5, e.Bounds.Top, e.Bounds.Width - iconRect.Width - 5, e.Bounds.Height)
        TextRenderer.DrawText(e.Graphics, itemText, ComboBox1.Font, myTextBound, ComboBox1.ForeColor, TextFormatFlags.VerticalCenter)

        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' The battery whose data is shown. LoadBatteryInfo selects and shows index 0 itself, so only a
    ''' later change of battery resets the graph here.
    ''' </summary>
    Private selectedBatteryIndex As Integer = 0
    ''' <summary>
    ''' Only a change to a different battery resets anything. It clears the frames, stops the clock,
    ''' blanks the display, reloads the details and draws a fresh graph, all on the UI thread.
    ''' Picking the same index again does nothing, and an index of -1 only shows a message.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_2(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.ActiveControl = Nothing
        If ComboBox1.SelectedIndex >= 0 Then


            If selectedBatteryIndex = ComboBox1.SelectedIndex Then

            Else
                selectedBatteryIndex = ComboBox1.SelectedIndex
                bitmapList.Clear()
                stopwatch.Stop()
                notdetected()
                GetBatteryInfo()
                ResetBatteryGraph()
            End If
        Else

            MsgBox("Silakan pilih item pada kedua ComboBox terlebih dahulu.")
        End If

    End Sub
    ''' <summary>
    ''' Every frame drawn while monitoring, oldest first. DrawGraph appends to it on the UI thread,
    ''' LoadBitmapList replaces it from a file, and Timer1 and TrackBar1 read from it for replay.
    ''' </summary>
    Dim bitmapList As New List(Of Bitmap)()

    ''' <summary>
    ''' Replays saved frames one per tick from currentIndex and stops after the last one. For
    ''' example, with 3 frames it shows frames 1 and 2 and then stops.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If bitmapList.Count > 1 Then
            PictureBox1.Image = bitmapList.Item(currentIndex)
            currentIndex += 1

            If currentIndex >= bitmapList.Count Then
                Timer1.Stop()
            End If
        Else
            Timer1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Copies the alert levels text, without a confirmation box, unlike the serial, ID and
    ''' manufacturer labels.
    ''' </summary>
    Private Sub Label33_Click(sender As Object, e As EventArgs) Handles Label33.Click
        Clipboard.SetText(Label33.Text)
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click
        Clipboard.SetText(Label37.Text)
        MsgBox("Copied to Clipboard", vbInformation, "Copied")
    End Sub

    Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click
        Clipboard.SetText(Label35.Text)
        MsgBox("Copied to Clipboard", vbInformation, "Copied")
    End Sub

    Private Sub Label5_Click_1(sender As Object, e As EventArgs) Handles Label5.Click
        Clipboard.SetText(Label5.Text)
        MsgBox("Copied to Clipboard", vbInformation, "Copied")
    End Sub

    ''' <summary>
    ''' The button's text doubles as its state. "Stop" aborts the poll thread, blanks every reading,
    ''' resets the elapsed labels and enables saving, while "Restart" relaunches the application.
    ''' Any other text does nothing.
    ''' </summary>
    Private Sub bstop_Click(sender As Object, e As EventArgs) Handles bstop.Click
        If bstop.Text = "Stop" Then

            If batteryThread IsNot Nothing AndAlso batteryThread.IsAlive Then batteryThread.Abort()
            bstop.Text = "Restart"
            bstop.Image = My.Resources.icons8_restart_20
            bsave.Enabled = True

            lbstatus.Text = "N/A"
            lbchemistry.Text = "N/A"
            lbvolt.Text = "N/A"
            Label15.Text = "N/A"
            Label13.Text = "N/A"
            Label10.Text = "N/A"
            Label5.Text = "N/A"
            Label35.Text = "N/A"
            Label37.Text = "N/A"

            Label23.Text = "N/A"
            Label23.BackColor = SystemColors.Control
            Label23.Image = Nothing
            Label17.Text = "N/A"
            Label33.Text = "N/A"
            Label21.Text = "N/A"
            Label29.Text = "N/A"
            Label1.Text = "N/A"
            Label31.Text = "N/A"
            toolchargerate.Text = "N/A"
            toolpower.Text = "N/A"
            tooldischargerate.Text = "N/A"
            Label9.Text = "00:00:00"
            Label7.Text = "00:15:00"
            Me.Text = "uBattery - STOPPED"
        ElseIf bstop.Text = "Restart" Then
            Application.Restart()
        End If


    End Sub

    ''' <summary>
    ''' Starts the save on its own thread, then confirms and restarts the application, which clears
    ''' all in-memory frames.
    ''' </summary>
    Private Sub bsave_Click(sender As Object, e As EventArgs) Handles bsave.Click
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Report Files (*.bin)|*.bin"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            SaveBitmapListAsync(saveFileDialog.FileName)
            MsgBox("Your report file has been saved: " & vbCrLf & saveFileDialog.FileName, vbInformation, "Saved!")

            Application.Restart()
        End If
    End Sub
    ''' <summary>
    ''' The load runs on another thread. The title shows the file path as soon as the dialog closes,
    ''' before loading finishes.
    ''' </summary>
    Private Sub bload_Click(sender As Object, e As EventArgs) Handles bload.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "Binary Files (*.bin)|*.bin"

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            LoadBitmapListAsync(openFileDialog.FileName)
            Me.Text = "uBattery" & " - [REPORT] " & openFileDialog.FileName

        End If
    End Sub

    ''' <summary>
    ''' Clicking the main part of the split button opens its menu, just as the arrow does.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripSplitButton1.ButtonClick
        ToolStripSplitButton1.ShowDropDown()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        frmabout.Show()
    End Sub
    ''' <summary>
    ''' Sets the hover help text for the reading labels and ComboBox1. It is called once from
    ''' Form1_Load.
    ''' </summary>
    Public Sub tooltipcomp()
        ToolTip1.SetToolTip(ComboBox1, "List of batteries connected to your device.")
        ToolTip1.SetToolTip(lbstatus, "Current Battery percentage.")
        ToolTip1.SetToolTip(lbchemistry, "Chemistry in battery data refers to the type of chemistry or composition of the materials used in the battery." &
                    vbCrLf & "Each type of battery chemistry has unique characteristics that affect the battery's capacity, voltage, lifespan and performance.")
        ToolTip1.SetToolTip(lbvolt, "Voltage is the nominal or standard voltage that the battery has been designed for by the manufacturer." & vbCrLf & "This voltage reflects the value that the battery should produce when working under optimal conditions.)")
        ToolTip1.SetToolTip(Label15, "Shows the temperature value of your battery in Celsius.")
        ToolTip1.SetToolTip(Label13, "Capacity is the maximum capacity designed for the battery by the manufacturer." & vbCrLf & "This value indicates how much power (energy) the battery can store at its first full state after production.")
        ToolTip1.SetToolTip(Label10, "provides an estimate of the time in seconds that the device can last using the remaining battery power." & vbCrLf & "This value is calculated based on the remaining battery capacity, the energy usage level of the device, and the state of the battery" & vbCrLf &
                            "(for example, whether the battery is in the charging process or in the discharge state).")
        ToolTip1.SetToolTip(Label23, "Power indicates whether the battery power source is connected to A/C Power or not.")
        ToolTip1.SetToolTip(Label17, "Displays battery condition information whether normal or otherwise.")
        ToolTip1.SetToolTip(Label33, "‘L’ means early warning or Low, and for ‘W’ means warning for critical battery conditions.")
        ToolTip1.SetToolTip(Label21, "Remaining time is the time that shows the movement of the battery indicator since the monitoring process was first started.")
        ToolTip1.SetToolTip(Label29, "FullChargeCapacity refers to the full capacity of the battery when fully charged, which is usually measured in" &
                    vbCrLf & "milliampere-hours (mAh) or watt-hours (Wh). This value indicates how much energy the battery can store when fully charged." & vbCrLf &
                    "In other words, it is the amount of energy that the battery can store at its peak capacity.")
        ToolTip1.SetToolTip(Label1, "ChargeRate indicates the rate at which the battery receives electrical energy when charged. Usually measured in units of mW (milliwatt).")
        ToolTip1.SetToolTip(Label31, "DischargeRate indicates the speed at which the battery releases energy for use by the device.")
    End Sub

    ''' <summary>
    ''' Aborts the poll thread. The 901-second cutoff in UpdateBatteryStatus calls it with
    ''' PerformClick.
    ''' </summary>
    Private Sub stopmon_Click(sender As Object, e As EventArgs) Handles stopmon.Click
        If batteryThread.IsAlive Then batteryThread.Abort()
    End Sub

    ''' <summary>
    ''' Blinks Label9 and Label7 together, using Label9's colour to decide the next state. Timer3 is
    ''' started when the 15-minute run ends.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If Label9.BackColor = Color.Yellow Then
            Label9.BackColor = SystemColors.Control
            Label7.BackColor = SystemColors.Control
        ElseIf Label9.BackColor = SystemColors.Control Then
            Label9.BackColor = Color.Yellow
            Label7.BackColor = Color.Yellow
        Else
            Label9.BackColor = Color.Yellow
            Label7.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentationToolStripMenuItem.Click
        frmDocumentation.Show()
    End Sub

    ''' <summary>
    ''' Restricts report deserialization to the three frame-list types, judged by type name alone
    ''' with the assembly name ignored. For example, "System.Drawing.Bitmap" resolves to Bitmap, and
    ''' any List`1 whose argument is System.Drawing.Bitmap resolves to List(Of Bitmap). Every other
    ''' name throws SerializationException.
    ''' </summary>
    Private Class BitmapListBinder
        Inherits SerializationBinder

        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            If typeName = GetType(Bitmap).FullName Then
                Return GetType(Bitmap)
            End If
            If typeName = GetType(Bitmap).FullName & "[]" Then
                Return GetType(Bitmap())
            End If
            If typeName.StartsWith("System.Collections.Generic.List`1[[System.Drawing.Bitmap,", StringComparison.Ordinal) Then
                Return GetType(List(Of Bitmap))
            End If
            Throw New SerializationException("Unexpected type in report file: " & typeName)
        End Function
    End Class

End Class
