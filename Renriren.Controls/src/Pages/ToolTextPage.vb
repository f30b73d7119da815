''' <summary>
''' A tool wizard page that shows its information text above one button: the first page
''' (ToolStart) and the last (ToolPageComplete).
''' </summary>
Public MustInherit Class ToolTextPage
    Inherits ToolPage

    Private ReadOnly lblText As New Label
    Private WithEvents btnAction As New Button

    ''' <summary> id is the language id of the information text, buttonId that of the button </summary>
    Protected Sub New(id As String, buttonId As String)
        InfoText = LoadText(id)

        lblText.Dock = DockStyle.Fill
        lblText.TextAlign = ContentAlignment.MiddleCenter
        lblText.Text = InfoText

        btnAction.Identifier = buttonId
        btnAction.Text = LoadText(buttonId)
        btnAction.Size = New Size(120, 30)
        btnAction.Anchor = AnchorStyles.Right

        Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp.Controls.Add(lblText, 0, 0)
        tlp.Controls.Add(btnAction, 0, 1)
        Controls.Add(tlp)
    End Sub

    ''' <summary> Shows the information text as it now stands </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        lblText.Text = InfoText
    End Sub

    ''' <summary> What the button does </summary>
    Protected MustOverride Sub OnAction()

    Private Sub btnAction_Click(sender As Object, e As EventArgs) Handles btnAction.Click
        OnAction()
    End Sub

End Class
