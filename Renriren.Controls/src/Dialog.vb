''' <summary>
''' A dialog window: pnlDialog fills it and holds a title strip (Image, the window text and
''' btnClose, which closes the dialog with Cancel) above the dialog's own controls. The title comes
''' from the active language through Identifier.
''' </summary>
Public Class Dialog
    Inherits Container
    Implements ILocalised

    Protected pnlDialog As Panel
    Protected WithEvents btnClose As Button
    Private ReadOnly pnlTitle As Panel
    Private ReadOnly picImage As PictureBox
    Private ReadOnly lblTitle As Label

    Public Property Identifier As String

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Private ReadOnly Property Prefix As String Implements ILocalised.Prefix
        Get
            Return ""
        End Get
    End Property

    Private ReadOnly Property Suffix As String Implements ILocalised.Suffix
        Get
            Return ""
        End Get
    End Property

    Public Sub New()
        SuspendLayout()
        pnlDialog = New Panel With {.Name = "pnlDialog", .Dock = DockStyle.Fill}
        pnlTitle = New Panel With {.Name = "pnlTitle", .Dock = DockStyle.Top, .Height = 29,
                                   .BorderBottom = True}
        picImage = New PictureBox With {.Dock = DockStyle.Left, .Width = 29, .SizeMode = PictureBoxSizeMode.CenterImage}
        lblTitle = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True}
        btnClose = New Button With {.Name = "btnClose", .Dock = DockStyle.Right, .Width = 29, .Text = "X",
                                    .MenuStyle = True, .DialogResult = DialogResult.Cancel, .TabStop = False}
        ' The window's own ForeColor is the title's; the dialog's controls take the theme's colours.
        Dim theme = AppGlobals.ActiveColourTheme
        If theme IsNot Nothing Then
            pnlDialog.BackColor = theme.BackGround
            pnlDialog.ForeColor = theme.ForeGround
            pnlTitle.BackColor = theme.Primary
            lblTitle.ForeColor = Color.White
            btnClose.BackColor = theme.Primary
            btnClose.ForeColor = Color.White
        End If
        pnlTitle.Controls.Add(lblTitle)
        pnlTitle.Controls.Add(picImage)
        pnlTitle.Controls.Add(btnClose)
        pnlDialog.Controls.Add(pnlTitle)
        Controls.Add(pnlDialog)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' True hides the close button of the title strip.
    ''' </summary>
    Public Property HideCloseButton As Boolean
        Get
            Return Not btnClose.Visible
        End Get
        Set(value As Boolean)
            btnClose.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' The picture at the left of the title strip.
    ''' </summary>
    Public Property Image As Image
        Get
            Return picImage.Image
        End Get
        Set(value As Image)
            picImage.Image = value
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        lblTitle.Text = Text
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If Not Modal Then Close()
    End Sub

    ''' <summary>
    ''' Close closes a dialog that has disabled itself while it works (as on Windows): Mono ignores
    ''' the close message of a disabled window, so the dialog is enabled again first.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_CLOSE As Integer = &H10
        If m.Msg = WM_CLOSE AndAlso Not Enabled Then Enabled = True
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Sets the texts of the dialog and of its controls from the active language.
    ''' </summary>
    Public Overridable Sub InitStrings()
        AppGlobals.ActiveLanguage.UpdateTree(Me)
    End Sub

    ''' <summary>
    ''' Applies the licence to ctrl: when the installed licence is below the control's LicenseType, a
    ''' Hide action hides it and the other showing or locking actions leave it shown but disabled.
    ''' </summary>
    Protected Sub InitLicensing(ctrl As Control)
        Dim typeProp = ctrl.GetType().GetProperty("LicenseType")
        Dim actionProp = ctrl.GetType().GetProperty("LicenseAction")
        If typeProp Is Nothing OrElse actionProp Is Nothing Then Exit Sub
        Dim needed = CType(typeProp.GetValue(ctrl, Nothing), LicenseManager.LicenseType)
        If AppGlobals.LicenseManager.Type >= needed Then Exit Sub
        Select Case CType(actionProp.GetValue(ctrl, Nothing), LicenseManager.LicenseAction)
            Case LicenseManager.LicenseAction.Hide
                ctrl.Visible = False
            Case LicenseManager.LicenseAction.Show, LicenseManager.LicenseAction.ShowNoLicense, LicenseManager.LicenseAction.ShowAlways,
                 LicenseManager.LicenseAction.Disable, LicenseManager.LicenseAction.Disabled, LicenseManager.LicenseAction.ReadOnly,
                 LicenseManager.LicenseAction.Locked, LicenseManager.LicenseAction.Unlicensed
                ctrl.Enabled = False
        End Select
    End Sub

End Class
