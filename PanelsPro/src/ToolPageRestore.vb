' Backs up a device's calibration to a file, or restores it from one, with the file type chosen
' from ActiveDevice.Type. Each button handler sets the shared Restore flag and FileName, locks the
' UI and starts bgwPerform. DoWork then reads from or writes to the device off the UI thread.
' RunWorkerCompleted saves the read calibration for a backup, unlocks the UI and shows pass or
' fail through Mode. For a restore, the file is loaded into the device's Cal before the worker
' starts, so the worker only writes.
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device

Public Class ToolPageRestore

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Direction flag read by both worker handlers. True means write the loaded calibration to the
    ''' device; False means read the device and then save to FileName.
    ''' </summary>
    Private Restore As Boolean
    ''' <summary>
    ''' For a backup, this path is written in RunWorkerCompleted after a successful read. For a
    ''' restore, it is read before the worker starts.
    ''' </summary>
    Private FileName As String

    Private Enum ResultMode
        None = 0
        Busy
        Pass
        Fail
    End Enum

    Private _Mode As ResultMode = ResultMode.None

    ''' <summary>
    ''' The setter shows or hides the result panel's controls. None hides the whole panel, Busy
    ''' shows only the working indicator and label, and Pass and Fail set the text, colour and icon
    ''' and hide the indicator.
    ''' </summary>
    Private Property Mode As ResultMode
        Get
            Return _Mode
        End Get
        Set
            _Mode = Value

            Select Case Value
                Case ResultMode.None
                    lblResult.Visible = False
                    imgResult.Visible = False
                    prcWorking.Visible = False
                    lblWorking.Visible = False
                    tlpResult.Visible = False
                Case ResultMode.Busy
                    lblResult.Visible = False
                    imgResult.Visible = False
                    prcWorking.Visible = True
                    lblWorking.Visible = True
                    tlpResult.Visible = True
                Case ResultMode.Pass
                    lblResult.Text = "Operation Completed"
                    lblResult.ForeColor = Color.ForestGreen
                    imgResult.Image = Global.Renriren.Controls.DarkImage(My.Resources.ic_check_black_18dp)

                    prcWorking.Visible = False
                    lblWorking.Visible = False
                    lblResult.Visible = True
                    imgResult.Visible = True
                    tlpResult.Visible = True
                Case ResultMode.Fail
                    lblResult.Text = "Operation Failed"
                    lblResult.ForeColor = Color.Firebrick
                    imgResult.Image = Global.Renriren.Controls.DarkImage(My.Resources.ic_clear_black_18dp)

                    prcWorking.Visible = False
                    lblWorking.Visible = False
                    lblResult.Visible = True
                    imgResult.Visible = True
                    tlpResult.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Re-enables both buttons and hides the result panel, so each visit to the page starts clean.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        btnBackup.Enabled = True
        btnRestore.Enabled = True

        Mode = ResultMode.None
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        Restore = False

        ' The suggested file name is the device serial. Device types not listed below keep
        ' whatever filter the dialog already holds.
        dlgSave.FileName = ActiveDevice.Serial
        Select Case ActiveDevice.Type
            Case DeviceType.Gasmonitor
                dlgSave.Filter = "Gasmonitor Calibration Files (*.gmc)|*.gmc"
                dlgSave.DefaultExt = "gmc"
            Case DeviceType.Vortex
                dlgSave.Filter = "Vortex Calibration Files (*.vxc)|*.vxc"
                dlgSave.DefaultExt = "vxc"
            Case DeviceType.GasmasterModbus, DeviceType.Gasmaster
                dlgSave.Filter = "Gasmaster Calibration Files (*.gms)|*.gms"
                dlgSave.DefaultExt = "gms"
        End Select

        If dlgSave.ShowDialog() = DialogResult.OK Then
            'Work out which file to create 
            FileName = dlgSave.FileName
            ' RunWorkerCompleted is raised on the UI thread only after this handler returns, so
            ' the lock and Busy state are always applied before completion clears them.
            bgwPerform.RunWorkerAsync()
            SetLock(True)

            Mode = ResultMode.Busy
        End If


    End Sub


    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        Restore = True

        Select Case ActiveDevice.Type
            Case DeviceType.Gasmonitor
                dlgOpen.Filter = "Gasmonitor Calibration Files (*.gmc)|*.gmc"
                dlgOpen.DefaultExt = "gmc"
            Case DeviceType.Vortex
                dlgOpen.Filter = "Vortex Calibration Files (*.vxc)|*.vxc"
                dlgOpen.DefaultExt = "vxc"
            Case DeviceType.GasmasterModbus, DeviceType.Gasmaster
                dlgOpen.Filter = "Gasmaster Calibration Files (*.gms)|*.gms"
                dlgOpen.DefaultExt = "gms"
        End Select

        ' FromFile runs here on the UI thread. If it throws, the worker is never started and the
        ' buttons stay enabled.
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            'Work out which file to open
            Select Case ActiveDevice.Type
                Case DeviceType.Gasmonitor
                    Dim GasMon = CType(ActiveDevice, GasMonitor)
                    FileName = dlgOpen.FileName
                    GasMon.GasMonitorConfiguration.Cal.FromFile(FileName)
                Case DeviceType.Vortex
                    Dim Vtx = CType(ActiveDevice, Vortex)
                    FileName = dlgOpen.FileName
                    Vtx.VortexConfiguration.Cal.FromFile(FileName)
                Case DeviceType.GasmasterModbus, DeviceType.Gasmaster
                    Dim gasmasterDevice = CType(ActiveDevice, Gasmaster)
                    FileName = dlgOpen.FileName
                    gasmasterDevice.GasmasterConfiguration.Cal.FromFile(FileName)
            End Select

            bgwPerform.RunWorkerAsync()
            SetLock(True)

            Mode = ResultMode.Busy
        End If
    End Sub

    ''' <summary>
    ''' Called with True when an operation starts and with False when it completes. It disables both
    ''' buttons and the application-wide UI lock together.
    ''' </summary>
    Private Sub SetLock(b As Boolean)
        btnBackup.Enabled = Not b
        btnRestore.Enabled = Not b
        AppGlobals.SetUILock(b)
    End Sub

    Private Sub bgwPerform_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwPerform.DoWork
        ' Starts as False, so a device type with no case here ends as Fail.
        e.Result = False

        Select Case ActiveDevice.Type
            Case DeviceType.Gasmonitor
                Dim gasMonitorDevice = CType(ActiveDevice, GasMonitor)
                ' A Gasmonitor restore writes with a list holding only 1, plus Nothing. Its backup
                ' reads the whole GasMonitorConfiguration, and only its Cal is saved later.
                Dim sensors = New List(Of Integer)
                sensors.Add(1)
                If Restore Then
                    e.Result = gasMonitorDevice.GasMonitorConfiguration.WriteToDevice(sensors, Nothing)
                Else
                    e.Result = gasMonitorDevice.GasMonitorConfiguration.ReadFromDevice()
                End If

            Case DeviceType.Vortex
                Dim vortexDevice = CType(ActiveDevice, Vortex)

                If Restore Then
                    e.Result = vortexDevice.VortexConfiguration.Cal.WriteToDevice
                Else
                    e.Result = vortexDevice.VortexConfiguration.Cal.ReadFromDevice
                End If

            Case DeviceType.GasmasterModbus, DeviceType.Gasmaster
                Dim gasmasterDevice = CType(ActiveDevice, Gasmaster)

                If Restore Then
                    e.Result = gasmasterDevice.GasmasterConfiguration.Cal.WriteToDevice
                Else
                    e.Result = gasmasterDevice.GasmasterConfiguration.Cal.ReadFromDevice
                End If

        End Select


    End Sub

    Private Sub bgwPerform_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPerform.RunWorkerCompleted
        ' AndAlso skips e.Result when e.Error is set, because reading Result after an exception
        ' would rethrow it. The result is True only if the worker finished without error and
        ' returned True.
        Dim result As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)

        ' Only a backup touches the file, and only after a successful read. For example, if the
        ' read returns True but ToFile returns False, the page still shows Fail.
        If result And Not Restore Then
            Select Case ActiveDevice.Type
                Case DeviceType.Gasmonitor
                    result = (CType(ActiveDevice, GasMonitor)).GasMonitorConfiguration.Cal.ToFile(FileName)

                Case DeviceType.Vortex
                    result = (CType(ActiveDevice, Vortex)).VortexConfiguration.Cal.ToFile(FileName)

                Case DeviceType.GasmasterModbus, DeviceType.Gasmaster
                    result = (CType(ActiveDevice, Gasmaster)).GasmasterConfiguration.Cal.ToFile(FileName)

            End Select
        End If

        ' The lock is released whatever the outcome, so the page is usable again after either Pass
        ' or Fail.
        SetLock(False)
        Mode = If(result, ResultMode.Pass, ResultMode.Fail)

    End Sub
End Class
