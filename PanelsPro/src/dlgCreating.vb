' A progress dialog that starts one device operation on a background worker when it loads and
' closes itself when the work ends. The constructor that is used fixes Action: create a new device
' of a given type, save a renamed copy of a device, or save a vote canvas's working model to the
' database or to XML. The worker fills Device and Outcome, which callers read after the dialog
' closes. An exception in the worker ends with Outcome False and an error message box.
Imports Renriren.Controls
Imports Renriren.Device

Public Class dlgCreating
    Public Enum DialogAction
        [Create]
        SaveCopy
        SaveCopyVote
        SaveCopyVoteXML
    End Enum

    Private DevType As DeviceType
    Private DevName As String
    Public Device As Device
    Private ConfigControls As List(Of Control)
    Private Canvas As VortexVoteCanvas
    Public Outcome As Boolean
    Public ReadOnly Action As DialogAction

    Public Sub New(ByVal [type] As DeviceType, ByVal name As String)
        InitializeComponent()
        DevType = [type]
        DevName = name
        Me.Action = DialogAction.[Create]
    End Sub

    Public Sub New(ByVal name As String, ByVal dev As Device, ByVal cont As List(Of Control))
        InitializeComponent()
        DevName = name
        Device = dev
        ConfigControls = cont
        Me.Action = DialogAction.SaveCopy
    End Sub

    Public Sub New(ByVal name As String, ByVal dev As Device, ByVal canv As VortexVoteCanvas, ByVal xml As Boolean)
        InitializeComponent()
        DevName = name
        Device = dev
        Canvas = canv
        ' The xml flag only chooses between the two vote-saving actions; both need Canvas set.
        Me.Action = If(xml, DialogAction.SaveCopyVoteXML, DialogAction.SaveCopyVote)
    End Sub

    Private Sub dlgCreating_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.HideCloseButton = True
        Me.Image = DarkImage(My.Resources.ic_settings_applications_black_18dp_small)
        bgwCreate.RunWorkerAsync()
    End Sub

    Private Sub bgwCreate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCreate.DoWork
        Dim devFctr As New DeviceFactory()
        Select Case Me.Action
            Case DialogAction.[Create]
                ' A DeviceType without a case leaves Device as Nothing, and no Create branch sets
                ' Outcome, so it stays False.
                Select Case DevType
                    Case DeviceType.GasMonitor
                        Device = devFctr.GetDevice(Of GasMonitor)(DevName)

                    Case DeviceType.RM_100
                        Device = devFctr.GetDevice(Of Vortex)(DevName)
                    Case DeviceType.GasmasterII
                        Device = devFctr.GetDevice(Of GasmasterII)(DevName)

                    Case DeviceType.GasmasterIII
                        Device = devFctr.GetDevice(Of GasmasterIII)(DevName)
                End Select

            Case DialogAction.SaveCopy
                Device = devFctr.GetDevice(Of Vortex)(DevName, Device)
                Outcome = True

            Case DialogAction.SaveCopyVote
                Dim renamedCopy As Vortex = devFctr.GetDevice(Of Vortex)(DevName, Device)
                ' The model's device is swapped for the renamed copy only for this write and then
                ' put back, so the canvas keeps the original; if WriteToDatabase throws, the
                ' restore is skipped.
                Dim originalDevice As Vortex = Canvas.WorkingModel.Device
                Canvas.WorkingModel.Device = renamedCopy
                Outcome = Canvas.WorkingModel.WriteToDatabase(False)
                Canvas.WorkingModel.Device = originalDevice
            Case DialogAction.SaveCopyVoteXML
                ' This path writes under DevName and never reads Device.
                Outcome = Canvas.WorkingModel.WriteToXML(DevName)
        End Select
    End Sub

    Private Sub bgwCreate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCreate.RunWorkerCompleted
        ' On error Outcome is cleared, whatever DoWork assigned before throwing.
        If e.Error IsNot Nothing Then
            Outcome = False
            MessageBox.Show(Me, e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Close runs after success and after failure, so the caller's wait ends either way.
        Me.Close()
    End Sub
End Class
