''' <summary>
''' Asks for a calibration level. Next stores it as a Single in pgCalibrate.CalLevel, which
''' atmosphere calibration sends, and then advances.
''' </summary>
Public Class ToolPageLevel

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Dim cal As pgCalibrate = CType(Container.CalPage, pgCalibrate)
        cal.CalLevel = CSng(nudValue.Value)

        OnNextPage()
    End Sub

End Class
