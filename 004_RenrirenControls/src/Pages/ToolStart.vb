''' <summary>
''' The first page of a tool wizard: tells what the tool does and starts it.
''' </summary>
Public Class ToolStart
    Inherits ToolPage

    Private ReadOnly lblText As New Label
    Private WithEvents btnStart As New Button

    ''' <summary> id is the language id of the information text </summary>
    Public Sub New(id As String)
        InfoText = LoadText(id)

        lblText.Dock = DockStyle.Fill
        lblText.TextAlign = ContentAlignment.MiddleCenter
        lblText.Text = InfoText

        btnStart.Identifier = "Start"
        btnStart.Text = LoadText("Start")
        btnStart.Size = New Size(120, 30)
        btnStart.Anchor = AnchorStyles.Right

        Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp.Controls.Add(lblText, 0, 0)
        tlp.Controls.Add(btnStart, 0, 1)
        Controls.Add(tlp)
    End Sub

    ''' <summary> Shows the information text as it now stands </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        lblText.Text = InfoText
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        OnNextPage()
    End Sub

End Class
