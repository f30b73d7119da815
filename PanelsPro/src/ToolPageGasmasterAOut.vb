' Drives the zero and calibration steps of one analog output channel, using the channel stored in
' the shared AoutDataContainer. On reinit it reads the device's process state for that channel and
' moves an Idle device into Zero. It then sets the numeric entry to 4 or 20, allowing a margin of
' one either way. Each data step sends the entered value and reads the state back. Idle or Cal
' moves to the next page, Fail shows a message and cancels, and Zero stays on this page. Virtual
' devices skip the hardware and take their mode from the label text instead.
Imports Renriren.Controls
Imports Renriren.Device

Public Class ToolPageGasmasterAOut
    Inherits ToolPageNud

    ''' <summary>
    ''' The underlying values 0 to 3 are compared directly with the state the device reports and are
    ''' also sent back to it, so reordering them changes what is read and written.
    ''' </summary>
    Private Enum GasmasterAoutMode
        Idle
        Zero
        Cal
        Fail
    End Enum

    Private CurrentMode As GasmasterAoutMode = GasmasterAoutMode.Idle

    Private ReadOnly Property Data As AoutDataContainer
        Get
            Return DirectCast(Container.Data, AoutDataContainer)
        End Get
    End Property

#Region "Standard Methods"

    Public Sub New(ByVal id As String)
        MyBase.New(id)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblInfo.text = lblInfo.Text.Replace("1", "4")
        ' This runs after the first Replace, so it sees text already changed by that call; the
        ' virtual reinit path later tests this label for "20".
        lblInfo.text = lblInfo.Text.Replace("22", "20")
    End Sub

    Public Overrides Sub Init()
        ' Cleared before the base calls so a previous run's mode is not left over when ReInit
        ' picks the starting mode.
        CurrentMode = GasmasterAoutMode.Idle

        MyBase.Init()
        MyBase.ReInit()

    End Sub

#End Region

#Region "ReInit"

    Protected Overrides Sub bgwReInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        If ActiveDevice.IsVirtual Then
            If lblInfo.Text.Contains("20") Then
                CurrentMode = GasmasterAoutMode.Cal
            Else
                CurrentMode = GasmasterAoutMode.Zero
            End If
        Else
            ' Idle is switched to Zero on the device first. Zero or Fail resume at zero without
            ' writing anything, and Cal resumes calibration. Any other reported state leaves
            ' CurrentMode as it was.
            Select Case ActiveDevice.GetProcessState(FeatureType.Gasmaster_AOut, Data.Channel)
                Case GasmasterAoutMode.Idle
                    ActiveDevice.SetProcessState(FeatureType.Gasmaster_AOut, GasmasterAoutMode.Zero, Data.Channel)
                    CurrentMode = GasmasterAoutMode.Zero
                Case GasmasterAoutMode.Zero, GasmasterAoutMode.Fail
                    CurrentMode = GasmasterAoutMode.Zero
                Case GasmasterAoutMode.Cal
                    CurrentMode = GasmasterAoutMode.Cal
            End Select
        End If

    End Sub

    Protected Overrides Sub bgwReInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        MyBase.bgwReInit_RunWorkerCompleted(sender, e)

        ' Zero gives a default of 4 with limits 3 to 5; any other mode, such as Cal, gives 20 with
        ' limits 19 to 21.
        Dim DefValue As Double = If(CurrentMode = GasmasterAoutMode.Zero, 4, 20)
        Dim MinValue As Double = If(CurrentMode = GasmasterAoutMode.Zero, 3, 19)
        Dim MaxValue As Double = If(CurrentMode = GasmasterAoutMode.Zero, 5, 21)
        DefaultValue = DefValue
        nudValue.Setup(3, MinValue, MaxValue)
        nudValue.Value = DefValue

    End Sub

#End Region

#Region "CancelStage"

    Protected Overrides Sub bgwCancel_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        If Not ActiveDevice.IsVirtual Then
            ' Puts a real device's channel back to Idle on cancel; a virtual device has nothing to
            ' reset.
            ActiveDevice.SetProcessState(FeatureType.Gasmaster_AOut, GasmasterAoutMode.Idle, Data.Channel)
        End If
    End Sub


#End Region

#Region "Update Data"

    Protected Overrides Sub bgwData_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        If ActiveDevice.IsVirtual Then
            ' Reporting Idle makes the completion handler move straight to the next page.
            CurrentMode = GasmasterAoutMode.Idle
        Else
            ' CSng throws on text it cannot parse; the error reaches the completion handler
            ' through e.Error and is treated as Fail there.
            Dim Value As Single = CSng(nudValue.Text)
            Select Case CurrentMode
                Case GasmasterAoutMode.Zero, GasmasterAoutMode.Cal
                    ActiveDevice.SetProcessValue(FeatureType.Gasmaster_AOut, Value, Data.Channel)
                    ' The device's reply decides the next step: staying in Zero keeps this page
                    ' open, while Cal or Idle moves on.
                    CurrentMode = ActiveDevice.GetProcessState(FeatureType.Gasmaster_AOut, Data.Channel)
                Case Else
                    CurrentMode = GasmasterAoutMode.Fail
            End Select
        End If

    End Sub

    Protected Overrides Sub bgwData_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Error IsNot Nothing Then CurrentMode = GasmasterAoutMode.Fail
        Select Case CurrentMode
            Case GasmasterAoutMode.Idle, GasmasterAoutMode.Cal
                OnNextPage()
            Case GasmasterAoutMode.Fail
                RenrirenMessageBox(LoadStr("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                OnCancel()
            ' Zero does nothing here, so the page stays open for another value.
            Case GasmasterAoutMode.Zero
        End Select
    End Sub

#End Region

End Class
