''' <summary>
''' The last page of a tool wizard: reports the outcome; Finish returns to the first page.
''' </summary>
Public Class ToolPageComplete
    Inherits ToolPage

    Private ReadOnly lblText As New Label
    Private WithEvents btnFinish As New Button

    ''' <summary> id is the language id of the information text </summary>
    Public Sub New(id As String)
        InfoText = LoadText(id)

        lblText.Dock = DockStyle.Fill
        lblText.TextAlign = ContentAlignment.MiddleCenter
        lblText.Text = InfoText

        btnFinish.Identifier = "Finish"
        btnFinish.Text = LoadText("Finish")
        btnFinish.Size = New Size(120, 30)
        btnFinish.Anchor = AnchorStyles.Right

        Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp.Controls.Add(lblText, 0, 0)
        tlp.Controls.Add(btnFinish, 0, 1)
        Controls.Add(tlp)
    End Sub

    ''' <summary> Shows the information text as it now stands </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        lblText.Text = InfoText
    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        OnCancel()
    End Sub

End Class
