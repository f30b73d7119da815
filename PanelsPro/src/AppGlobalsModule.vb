' Gives the PanelsPro code short, module-level names for the shared state and helpers held in
' Renriren.Controls.AppGlobals, and adds four local helpers: a chart colour table, English texts
' for gasmaster status bits, a stepping function for moving a value toward a target, and a chart
' point trimmer. The forwarders read and write the shared AppGlobals properties directly, so any
' value set here is what the rest of the program sees, and the reverse. SetLanguage replaces the
' shared language, and LoadStr and LoadEStr look their texts up in whichever language was set
' last. RenrirenMessageBox and OutMsg depend on MainForm having been assigned: the dialog owner,
' the default title and the message area are taken from it.
Imports System.Windows.Forms
Imports Renriren.Device
Imports Renriren.Controls

''' <summary>
''' Most members forward to Renriren.Controls.AppGlobals and keep no state of their own. The colour
''' table, the status texts and the position helper are local.
''' </summary>
Module AppGlobalsModule

    ''' <summary>
    ''' Gets the selected chart colour for the node in question
    ''' </summary>
    ''' <param name="idx">the node to look at</param>
    ''' <returns>Color the colour corresponding to that node, or Color.Empty if unset</returns>
    Public ReadOnly Property GraphColours(ByVal idx As Integer) As Color
        Get
            ' The table is 1-based with sixteen entries, so an idx of 0, a negative idx or any idx
            ' of 17 or more matches no Case, and c keeps the Color structure's default value.
            Dim c As Color
            Select Case idx
                Case 1
                    c = Color.Firebrick
                Case 2
                    c = Color.Red
                Case 3
                    c = Color.DarkOrange
                Case 4
                    c = Color.Orange
                Case 5
                    c = Color.Gold
                Case 6
                    c = Color.LimeGreen
                Case 7
                    c = Color.ForestGreen
                Case 8
                    c = Color.DarkCyan
                Case 9
                    c = Color.DarkTurquoise
                Case 10
                    c = Color.PowderBlue
                Case 11
                    c = Color.RoyalBlue
                Case 12
                    c = Color.MediumPurple
                Case 13
                    c = Color.Indigo
                Case 14
                    c = Color.Purple
                Case 15
                    c = Color.HotPink
                Case 16
                    c = Color.Pink
            End Select

            Return c
        End Get
    End Property

    ''' <summary>
    ''' The same bit number means different things in each category, so bit is cast to the enum of
    ''' the category given in type before it is matched. The texts are fixed English strings and do
    ''' not go through the active language the way LoadStr does. An unknown category, or a bit with
    ''' no Case, gives "".
    ''' </summary>
    Public Function GetGasmasterStatusText(ByVal type As StatusData.StatusCategory, ByVal bit As Integer) As String
        Dim ret As String = ""
        Select Case type
            Case StatusData.StatusCategory.GasmasterWarning1
                ' CType from Integer to an enum does not check that the value is defined, so an
                ' unlisted bit raises no error and simply matches no Case below.
                Select Case CType(bit, GasmasterEnums.GasmasterWarning1)
                    Case GasmasterEnums.GasmasterWarning1.Channel_1_Alarm_High_Relay_Force
                        ret = "Channel 1 Alarm High Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_1_Alarm_Low_Relay_Forced
                        ret = "Channel 1 Alarm Low Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_1_Inhibited
                        ret = "Channel 1 Inhibited"
                    Case GasmasterEnums.GasmasterWarning1.Channel_1_Input_Simulated
                        ret = "Channel 1 Input Simulated"
                    Case GasmasterEnums.GasmasterWarning1.Channel_1_Output_Forced
                        ret = "Channel 1 Output Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_2_Alarm_High_Relay_Pumped
                        ret = "Channel 2 Alarm High Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_2_Alarm_Low_Relay_Forced
                        ret = "Channel 2 Alarm Low Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_2_Inhibited
                        ret = "Channel 2 Inhibited"
                    Case GasmasterEnums.GasmasterWarning1.Channel_2_Input_Simulated
                        ret = "Channel 2 Input Simulated"
                    Case GasmasterEnums.GasmasterWarning1.Channel_2_Output_Forced
                        ret = "Channel 2 Output Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_3_Alarm_High_Relay_Pumped
                        ret = "Channel 3 Alarm High Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_3_Alarm_Low_Relay_Forced
                        ret = "Channel 3 Alarm Low Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Channel_3_Inhibited
                        ret = "Channel 3 Inhibited"
                    Case GasmasterEnums.GasmasterWarning1.Channel_3_Input_Simulated
                        ret = "Channel 3 Input Simulated"
                    Case GasmasterEnums.GasmasterWarning1.Channel_3_Output_Forced
                        ret = "Channel 3 Output Forced"
                    Case GasmasterEnums.GasmasterWarning1.Common_Alarm_High_Relay_Pumped
                        ret = "Common Alarm High Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Common_Alarm_Low_Relay_Forced
                        ret = "Common Alarm Low Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Common_Fault_Relay_Forced
                        ret = "Common Fault Relay Forced"
                    Case GasmasterEnums.GasmasterWarning1.Detector_1_Initiated_Inhibit
                        ret = "Detector 1 Initiated Inhibit"
                    Case GasmasterEnums.GasmasterWarning1.Detector_1_Input_Low
                        ret = "Detector 1 Input Low"
                    Case GasmasterEnums.GasmasterWarning1.Detector_1_Stabilising
                        ret = "Detector 1 Stabilising"
                    Case GasmasterEnums.GasmasterWarning1.Detector_2_Initiated_Inhibit
                        ret = "Detector 2 Initiated Inhibit"
                    Case GasmasterEnums.GasmasterWarning1.Detector_2_Input_Low
                        ret = "Detector 2 Input Low"
                    Case GasmasterEnums.GasmasterWarning1.Detector_2_Stabilising
                        ret = "Detector 2 Stabilising"
                    Case GasmasterEnums.GasmasterWarning1.Detector_3_Initiated_Inhibit
                        ret = "Detector 3 Initiated Inhibit"
                    Case GasmasterEnums.GasmasterWarning1.Detector_3_Input_Low
                        ret = "Detector 3 Input Low"
                    Case GasmasterEnums.GasmasterWarning1.Detector_3_Stabilising
                        ret = "Detector 3 Stabilising"
                    Case GasmasterEnums.GasmasterWarning1.Detector_4_Stabilising
                        ret = "Detector 4 Stabilising"
                    Case GasmasterEnums.GasmasterWarning1.Global_Inhibit_Activated
                        ret = " Global Inhibit Active"
                    Case GasmasterEnums.GasmasterWarning1.Service_Calibration_Due
                        ret = "Service Calibration Due"
                    Case GasmasterEnums.GasmasterWarning1.Supervisor_Mode
                        ret = "Supervisor Mode"
                    Case GasmasterEnums.GasmasterWarning1.Testing_AV_Alarm
                        ret = "Testing AV Alarm"
                End Select
            ' The second warning word carries the channel 4 and detector 4 warnings that the first
            ' word has no room for, plus the pellistor saver flags for all four channels.
            Case StatusData.StatusCategory.GasmasterWarning2
                Select Case CType(bit, GasmasterEnums.GasmasterWarning2)

                    Case GasmasterEnums.GasmasterWarning2.Channel_1_Pellistor_Saver
                        ret = "Channel 1 Pellistor Saver"
                    Case GasmasterEnums.GasmasterWarning2.Channel_2_Pellistor_Saver
                        ret = "Channel 2 Pellistor Saver"
                    Case GasmasterEnums.GasmasterWarning2.Channel_3_Pellistor_Saver
                        ret = "Channel 3 Pellistor Saver"


                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Alarm_High_Relay_Forced
                        ret = "Channel 4 Alarm High Relay Forced"
                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Alarm_Low_Relay_Forced
                        ret = "Channel 4 Alarm Low Relay Forced"
                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Inhibited
                        ret = "Channel 4 Inhibited"
                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Input_Simulated
                        ret = "Channel 4 Input Simulated"
                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Output_Forced
                        ret = "Channel 4 Output Forced"
                    Case GasmasterEnums.GasmasterWarning2.Channel_4_Pellistor_Saver
                        ret = "Channel 4 Pellistor Saver"

                    Case GasmasterEnums.GasmasterWarning2.Detector_4_Initiated_Inhibit
                        ret = "Detector 4 Initiated Inhibit"
                    Case GasmasterEnums.GasmasterWarning2.Detector_4_Input_Low
                        ret = "Detector 4 Input Low"

                End Select
            ' The channel 2 to 4 underrange faults are not in this word but in GasmasterFault2;
            ' only channel 1 underrange is here.
            Case StatusData.StatusCategory.GasmasterFault1
                Select Case CType(bit, GasmasterEnums.GasmasterFault1)
                    Case GasmasterEnums.GasmasterFault1.Battery_Low
                        ret = "Battery Low"

                    Case GasmasterEnums.GasmasterFault1.Battery_Flat_Shutting_Down
                        ret = "Battery Flat Shutting Down"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_Alarm_High_Relay_Open
                        ret = "Channel 1 Alarm High Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_Alarm_Low_Relay_Open
                        ret = "Channel 1 Alarm Low Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_ESU_Fan_Slow
                        ret = "Channel 1 ESU Fan Slow"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_ESU_Stalled
                        ret = "Channel 1 ESU Fan Stalled"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_Overrange
                        ret = "Channel 1 Overrange"

                    Case GasmasterEnums.GasmasterFault1.Channel_1_Underrange
                        ret = "Channel 1 Underrange"

                    Case GasmasterEnums.GasmasterFault1.Channel_2_Alarm_High_Relay_Open
                        ret = "Channel 2 Alarm High Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_2_Alarm_Low_Relay_Open
                        ret = "Channel 2 Alarm Low Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_2_ESU_Fan_Slow
                        ret = "Channel 2 ESU Fan Slow"

                    Case GasmasterEnums.GasmasterFault1.Channel_2_ESU_Fan_Stalled
                        ret = "Channel 2 ESU Fan Stalled"

                    Case GasmasterEnums.GasmasterFault1.Channel_2_Overrange
                        ret = "Channel 2 Overrange"

                    Case GasmasterEnums.GasmasterFault1.Channel_3_Alarm_High_Relay_Open
                        ret = "Channel 3 Alarm High Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_3_Alarm_Low_Relay_Open
                        ret = "Channel 3 Alarm Low Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_3_ESU_Fan_Slow
                        ret = "Channel 3 ESU Fan Slow"

                    Case GasmasterEnums.GasmasterFault1.Channel_3_ESU_Fan_Stalled
                        ret = "Channel 3 ESU Fan Stalled"

                    Case GasmasterEnums.GasmasterFault1.Channel_3_Overrange
                        ret = "Channel 3 Overrange"

                    Case GasmasterEnums.GasmasterFault1.Channel_4_Alarm_High_Relay_Open
                        ret = "Channel 4 Alarm High Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_4_Alarm_Low_Relay_Open
                        ret = "Channel 4 Alarm Low Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Channel_4_ESU_Fan_Slow
                        ret = "Channel 4 ESU Fan Slow"

                    Case GasmasterEnums.GasmasterFault1.Channel_4_ESU_Stalled
                        ret = "Channel 4 ESU Fan Stalled"

                    Case GasmasterEnums.GasmasterFault1.Channel_4_Overrange
                        ret = "Channel 4 Overrange"

                    Case GasmasterEnums.GasmasterFault1.Common_Alarm_High_Relay_Open
                        ret = "Common Alarm High Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Common_Alarm_Low_Relay_Open
                        ret = "Common Alarm Low Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Common_Fault_Relay_Open
                        ret = "Common Fault Relay Open Circuit"

                    Case GasmasterEnums.GasmasterFault1.Main_Supply_Fail
                        ret = "Main Supply Fail"

                    Case GasmasterEnums.GasmasterFault1.Measurement_Failure_ADC_Zero
                        ret = "Measurement Failure ADC Zero Signal"

                    Case GasmasterEnums.GasmasterFault1.Measurement_Failure_ADC_Span
                        ret = "Measurement Failure ADC Span Signal"

                    Case GasmasterEnums.GasmasterFault1.NVM_Hardware_Fail
                        ret = "NVM Hardware Fail"

                    Case GasmasterEnums.GasmasterFault1.NVM_Invalid_At_Powerup
                        ret = "NVM Invalid At Powerup"

                    Case GasmasterEnums.GasmasterFault1.Relay_Power_Supply_Fail
                        ret = "Relay Power Supply Fail"
                End Select
            ' Only three bits are mapped in this word; any other bit falls through and leaves ret
            ' as "".
            Case StatusData.StatusCategory.GasmasterFault2
                Select Case CType(bit, GasmasterEnums.GasmasterFault2)
                    Case GasmasterEnums.GasmasterFault2.Channel_2_Underrange
                        ret = "Channel 2 Underrange"
                    Case GasmasterEnums.GasmasterFault2.Channel_3_Underrange
                        ret = "Channel 3 Underrange"
                    Case GasmasterEnums.GasmasterFault2.Channel_4_Underrange
                        ret = "Channel 4 Underrange"
                End Select
        End Select
        ' ret is still "" when no category or bit matched, so callers can test for an empty string
        ' to skip unknown bits.
        Return ret

    End Function

    ''' <summary>
    ''' The getter casts the shared device to Panel. Nothing passes through, but a shared device of
    ''' any other type raises InvalidCastException. The setter stores the value in the shared
    ''' library, so every reader of Renriren.Controls.AppGlobals.ActiveDevice sees it.
    ''' </summary>
    Public Property ActiveDevice() As Renriren.Device.Panel
        Get
            Return CType(Renriren.Controls.AppGlobals.ActiveDevice, Renriren.Device.Panel)
        End Get
        Set(ByVal value As Renriren.Device.Panel)
            Renriren.Controls.AppGlobals.ActiveDevice = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the one shared Settings instance, created when AppGlobals is first used, so a change
    ''' made through it is seen by every other reader, including the "don't show again" answers the
    ''' message box stores.
    ''' </summary>
    Public ReadOnly Property AppSettings() As Renriren.Controls.Settings
        Get
            Return Renriren.Controls.AppGlobals.AppSettings
        End Get
    End Property

    ''' <summary>
    ''' Returns whatever theme is currently stored in AppGlobals. At start this is a DarkTheme or a
    ''' LightTheme, depending on AppSettings.DarkTheme.
    ''' </summary>
    Public ReadOnly Property ActiveColourTheme() As Renriren.Controls.IColourTheme

        Get
            Return Renriren.Controls.AppGlobals.ActiveColourTheme
        End Get
    End Property

    Public ReadOnly Property LicenseManager As Renriren.Controls.LicenseManager
        Get
            Return Renriren.Controls.AppGlobals.LicenseManager
        End Get
    End Property

    ''' <summary>
    ''' This can be Nothing until the main window has been assigned. The AppGlobals helpers used by
    ''' this module check for Nothing before they touch the main window.
    ''' </summary>
    Public ReadOnly Property MainForm() As Renriren.Controls.frmMain
        Get
            Return Renriren.Controls.AppGlobals.MainForm
        End Get
    End Property

    ''' <summary>
    ''' The box is owned by the main window. With the default header of "DEFAULT", the title is the
    ''' main window's text, or the product name if there is no main window yet. dontshow only takes
    ''' effect when dontshowID is not empty; otherwise the box is shown every time.
    ''' </summary>
    Public Function RenrirenMessageBox(ByVal text As String, Optional ByVal header As String = "DEFAULT", Optional ByVal type As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal img As Image = Nothing, Optional ByVal dontshow As Boolean = False, Optional ByVal dontshowID As String = "") As DialogResult

        Return Renriren.Controls.AppGlobals.RenrirenMessageBox(text, header, type, img, dontshow, dontshowID)

    End Function

    ''' <summary>
    ''' Sets the language to the path preferred
    ''' </summary>
    ''' <param name="lang">The location (absolute, or relative to system path installation folder</param>
    Public Sub SetLanguage(ByVal lang As String)

        ' The new Language, loaded from lang, is stored first, so that LoadStr and LoadEStr read
        ' it from then on. UpdateControls is then called on that same new instance.
        Renriren.Controls.AppGlobals.ActiveLanguage = New Renriren.Controls.Language(lang)
        Renriren.Controls.AppGlobals.ActiveLanguage.UpdateControls()

    End Sub

    ''' <summary>
    ''' Processes system events and keeps the application alive
    ''' </summary>
    Public Sub DoEvents()
        ' Application.DoEvents runs pending window messages inside this call, so other event
        ' handlers, including ones that change shared state, can run before it returns.
        Renriren.Controls.AppGlobals.DoEvents()
    End Sub

    Public Function RenrirenMessageBox(ByVal parent As Renriren.Controls.Container, ByVal text As String, Optional ByVal header As String = "DEFAULT", Optional ByVal type As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal img As Image = Nothing, Optional ByVal dontshow As Boolean = False, Optional ByVal dontshowID As String = "") As DialogResult

        ' The container is passed as the owner window. If it is a control that is not visible,
        ' AppGlobals shows the box without an owner.
        Return Renriren.Controls.AppGlobals.RenrirenMessageBox(CType(parent, IWin32Window), text, header, type, img, dontshow, dontshowID)

    End Function

    Public Function LoadStr(ByVal id As String) As String

        ' Looks id up in the shared language that is current at the moment of the call;
        ' SetLanguage changes which language that is.
        Return Renriren.Controls.AppGlobals.ActiveLanguage.LoadString(id)

    End Function

    Public Function LoadEStr(ByVal e As Object) As String

        Return Renriren.Controls.AppGlobals.ActiveLanguage.LoadEnumString(e, True)

    End Function

    ''' <summary>
    ''' Sets the text of ctrl from the language entry id, with prefix and suffix added around it.
    ''' </summary>
    Public Sub LoadStr(ByVal ctrl As Object, ByVal id As String, Optional ByVal prefix As String = "", Optional ByVal suffix As String = "")

        ' In VB a Nothing string equals "", so both an empty id and a Nothing id leave the control
        ' untouched.
        If id = "" Then
            Exit Sub
        End If

        Renriren.Controls.AppGlobals.ActiveLanguage.SetControl(ctrl, id, prefix, suffix)
    End Sub

    Public Sub OutMsg(ByVal str As String, Optional ByVal loadStr As Boolean = True)
        ' With loadStr (the default) str is a language id and its text is written, not str itself.
        ' The line is stamped with the time, appended to the support log, and shown in the main
        ' window's message area if there is one.
        Renriren.Controls.AppGlobals.OutMsg(str, loadStr)
    End Sub

    ''' <summary>
    ''' Returns one step from current toward target, so the caller has to call it repeatedly until
    ''' the result equals target. Close to the target the step shrinks: 10, then 3, then 1. Far from
    ''' the target (more than 100 away) the step instead grows as current moves away from source: 1,
    ''' 3, 10, then 20. Checked case by case, no step ever passes the target. Example with source 0
    ''' and target 500: current 2 gives 3, current 150 gives 170, current 450 gives 460, and current
    ''' 498 gives 499.
    ''' </summary>
    Public Function CalculateNewPosition(ByVal current As Integer, ByVal source As Integer, ByVal target As Integer) As Integer

        ' An unchanged return value is how the caller can tell that the target has been reached.
        If current = target Then
            Return current
        End If

        ' A negative value means current is below target and has to rise; a positive value means
        ' it has to fall.
        Dim distanceToTarget As Integer = current - target


        ' This is signed and not absolute: it is positive while current rises from source and
        ' negative while it falls. That is why the thresholds in the far-above branch are
        ' negative.
        Dim absoluteDistanceFromSource As Integer = current - source

        Dim pos As Integer = current
        Select Case distanceToTarget
            ' Far below the target, the step depends on how far current has already moved from
            ' source, so the motion starts slowly and speeds up.
            Case Is < -100
                Select Case absoluteDistanceFromSource
                    Case Is < 5
                        pos += 1
                    Case Is < 20
                        pos += 3
                    Case Is < 100
                        pos += 10
                    Case Else
                        pos += 20
                End Select
            Case Is < -20
                pos += 10
            Case Is < -5
                pos += 3
            Case Is < 0
                pos += 1
            ' Zero never reaches this Case, because equality returned earlier. The Case covers 1
            ' to 5 above the target.
            Case Is <= 5
                pos -= 1
            Case Is <= 20
                pos -= 3
            Case Is <= 100
                pos -= 10
            Case Else
                ' Far above the target and moving down: a current only just below source (more
                ' than -5) steps by 1, and the step grows to 3, 10 and then 20 as current falls
                ' further.
                Select Case absoluteDistanceFromSource
                    Case Is > -5
                        pos -= 1
                    Case Is > -20
                        pos -= 3
                    Case Is > -100
                        pos -= 10
                    Case Else
                        pos -= 20
                End Select
        End Select


        ' pos always lies between current and target, or equals target.
        Return pos
    End Function

    ''' <summary>
    ''' Drops the points of each series that are older than oldest (an OLE Automation date), keeping
    ''' one before it so the line still enters from the chart's left edge.
    ''' </summary>
    Public Sub DropPointsBefore(series As IEnumerable(Of DataVisualization.Charting.Series), oldest As Double)
        ' Assumes that each series' points are in rising X order. The loop stops at the first
        ' point whose successor is not older than oldest.
        For Each s In series
            ' Testing Points(1) instead of Points(0) keeps the last point before oldest, and at
            ' least one point always remains. Example: X values 1, 2, 3, 4 with oldest 2.5 remove
            ' only the 1, which leaves 2, 3, 4.
            While s.Points.Count > 1 AndAlso s.Points(1).XValue < oldest
                s.Points.RemoveAt(0)
            End While
        Next
    End Sub

End Module
