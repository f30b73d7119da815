' Draws a tile control that stands for a model item and lets the user drag it and click it. Mode
' sets both the fixed size (through the shadowed Size property) and the layout used by the paint
' steps. OnPaint runs DrawBackground, DrawBorder, DrawIcon and DrawHeader in that order, so each
' layer paints over the one before. DrawFooter is left for subclasses to call from their own
' painting. Mouse handlers share IsMouseDown, IsMoving and PositionOffset to move the tile and to
' hold back Clicked after a drag. Other code is told of clicks, changes, removal, receiver
' selection and hover through events.
Imports System.ComponentModel
Imports PanelsPro.WidthHeight
Imports System.Drawing.Drawing2D
Imports Renriren.Device.VortexEnums
Imports Renriren.Device
Imports Renriren.Controls
Imports System.Drawing.Text
Partial Public MustInherit Class BaseTile
    Inherits Control

    ''' <summary>
    ''' Define Tile which is used to display in the UI as a graphical representation of the PanelItem
    ''' </summary>
    ''' <remarks>
    ''' Not a control in the ControlsArray
    ''' If not part of the ControlsArray and we want to host a control then it must be a UserControl
    ''' </remarks>

#Region "Properties"

    Private _ModelItem As ModelItem
    Public Property ModelItem As ModelItem
        Get
            Return _ModelItem
        End Get
        Set(value As ModelItem)
            _ModelItem = value
        End Set
    End Property

#End Region

#Region "User Interaction"

    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp; while it is set, any MouseMove counts as a drag.
    ''' </summary>
    Private IsMouseDown As Boolean = False
    Private IsMoving As Boolean = False
    ''' <summary>
    ''' Difference between the tile's Location and the screen cursor position at MouseDown, so the
    ''' grab point stays under the cursor while dragging.
    ''' </summary>
    Private PositionOffset As Point

#End Region

#Region "Events"
    Public Event Clicked As EventHandler
    Public Event Changed As EventHandler
    Public Event Remove As EventHandler
    Public Event SetReceiver As EventHandler
    Public Event MouseOverChanged As EventHandler

#End Region

#Region "Tile Properties"

    ''' <summary>
    ''' Starts at -1 and keeps that value until a caller assigns a slot.
    ''' </summary>
    Public Overridable Property Index As Integer = -1 ' This is the physical location on the PanelsArray


    Public Links As New List(Of VortexVoteBlock)

    Public Const StandardDimension As Integer = 96
    Public Const ListWidth As Integer = 160
    Public Const ListHeight As Integer = 32

    Public Enum TileMode
        Normal
        List
        Simulate
    End Enum

    Protected _DrawIcon As Image = Nothing

    Public MustOverride ReadOnly Property Header As String
    Public MustOverride ReadOnly Property Icon As Image
    ''' <summary>
    ''' Built lazily from Icon through DarkImage and cached in _DrawIcon; the IsTriggered setter
    ''' clears the cache so the next paint rebuilds it.
    ''' </summary>
    Public ReadOnly Property IconToDraw As Image
        Get
            If _DrawIcon Is Nothing Then
                _DrawIcon = Renriren.Controls.AppGlobalsModule.DarkImage(Icon)
            End If
            Return _DrawIcon
        End Get
    End Property

    Private _IsFriendMouseOver As Boolean = False
    Public Property IsFriendMouseOver As Boolean
        Get
            Return _IsFriendMouseOver
        End Get
        Set(value As Boolean)
            _IsFriendMouseOver = value
            ' Refresh repaints at once so DrawBorder picks up the new highlight colour.
            Refresh()
        End Set
    End Property

    Private _IsTriggered As Boolean = False
    Public Property IsTriggered As Boolean
        Get
            Return _IsTriggered
        End Get
        Set(value As Boolean)
            _IsTriggered = value
            ' Clears the cached icon so IconToDraw builds it again for the new state, and
            ' DrawBackground switches gradient style.
            _DrawIcon = Nothing
            Refresh()
        End Set
    End Property

    Private _Mode As TileMode = TileMode.Normal
    Public Property Mode As TileMode
        Get
            Return _Mode
        End Get
        Set(value As TileMode)
            _Mode = value
            ' Assigning Size to itself runs the setter, which resizes the base control to the
            ' dimensions of the new mode.
            Size = Size
            Refresh()
        End Set
    End Property

    Public Overridable ReadOnly Property RxTile As BaseTile
        Get
            ' With the default, PerformSetReceiver skips moving a tile and raises SetReceiver with
            ' this tile as sender.
            Return Me 'sub-class will override this with correct control
        End Get
    End Property
    Public Property WorkingLocation As Point

#End Region

#Region "Responsive Design Properties"

    Public Property SourceLocation As Point
    Public Property TargetLocation As Point

#End Region

#Region "Constructor"

    Public Sub New()

        Initialize()

    End Sub

    Private Sub Initialize()
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        DoubleBuffered = True
        ' Applies the Normal-mode size at construction, giving a 96 by 96 tile.
        Size = Size

    End Sub

#End Region

#Region "Public Functions"

#End Region

    ''' <summary>
    ''' The getter works out the size from Mode alone; for example List gives 160 by 32 and Simulate
    ''' gives 160 by 96. The setter ignores its argument and passes this computed size to the base
    ''' control, so callers cannot give a tile any other size.
    ''' </summary>
    Public Overridable Shadows Property Size As Size ' Now Overridable therefore accessible to Inherited class
        Get
            Dim result As Size

            Select Case Mode
                Case TileMode.Normal
                    result = New Size(StandardDimension, StandardDimension)
                Case TileMode.List
                    result = New Size(ListWidth, ListHeight)
                Case TileMode.Simulate
                    result = New Size(ListWidth, StandardDimension)
            End Select

            Return result
        End Get
        Set(value As Size)
            MyBase.Size = Size
        End Set
    End Property

    Private _IsMouseOver As Boolean = False
    Private Property IsMouseOver As Boolean
        Get
            Return _IsMouseOver
        End Get
        Set(value As Boolean)
            _IsMouseOver = value
            Refresh()

            ' Raised after the repaint on every assignment, including one that does not change the
            ' value.
            RaiseEvent MouseOverChanged(Me, New EventArgs)
        End Set
    End Property


#Region "Drawing"

    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        DrawBackground(e.Graphics)
        DrawBorder(e.Graphics)
        DrawIcon(e.Graphics)
        DrawHeader(e.Graphics)

    End Sub

    Private Sub DrawBackground(g As Graphics)
        Dim area As Rectangle = New Rectangle(0, 0, Width - 1, Height - 1)
        Dim bType As ButtonStyleType
        ' Triggered tiles use the Label gradient style; all others use the Border style.
        bType = If(IsTriggered, ButtonStyleType.Label, ButtonStyleType.Border)
        g.FillRectangle(AppGlobals.GenerateGradientBackground(area, bType, 270.0F, 255), area)
    End Sub

    Private Sub DrawBorder(g As Graphics)

        Dim borderColor = ActiveColourTheme.Border
        Dim penThickness As Single = 2.0F

        ' The tile's own hover takes precedence over a friend hover, and both use a 2 px pen; with
        ' no hover the line is 1 px in the Border colour.
        If IsMouseOver Then
            borderColor = ActiveColourTheme.Primary
        ElseIf IsFriendMouseOver Then
            borderColor = ActiveColourTheme.ForeGround
        Else
            penThickness = 1.0F
        End If

        Using border As New Pen(borderColor, penThickness), outline As New Pen(Color.FromArgb(100, ActiveColourTheme.Border))
            ' List tiles draw the frame one pixel nearer the right and bottom edges; the other
            ' modes keep that pixel row and column for the faint shadow lines drawn below.
            Dim inset As Integer = If(Mode = TileMode.List, 1, 2)
            g.DrawLine(border, 1, 1, 1, Height - inset)
            g.DrawLine(border, 1, 1, Width - inset, 1)
            g.DrawLine(border, Width - inset, 1, Width - inset, Height - inset)
            g.DrawLine(border, 1, Height - inset, Width - inset, Height - inset)
            If Mode <> TileMode.List Then
                g.DrawLine(outline, 2, Height - 1, Width - 1, Height - 1)
                g.DrawLine(outline, Width - 1, 2, Width - 1, Height - 1)
            End If
        End Using

    End Sub

    Private Sub DrawIcon(g As Graphics)

        Dim img = IconToDraw
        Dim x, y As Integer

        ' In List mode the icon is scaled to 24 px and centred vertically: with Height 32, x = 32
        ' / 2 - 12 = 4, and y uses the same value. Other modes draw the icon unscaled and centred;
        ' a 48 px icon on a 96 px tile lands at 24, 24.
        If Mode = TileMode.List Then
            x = Height / 2 - 12
            y = x
            g.DrawImage(img, x, y, 24, 24)
        Else
            x = (Width - img.Width) / 2
            y = (Height - img.Height) / 2
            g.DrawImage(img, x, y)
        End If

    End Sub

    Protected Overridable Sub DrawHeader(g As Graphics)

        Dim headerFontSize = 14.0F

        ' Measures the header and lowers the font by 0.5 px on each pass until it fits. For
        ' example, text 110 px wide at 14 px on a 96 px tile is measured again at 13.5 px. The
        ' font and brush are disposed on every pass because Continue and Exit leave the Using
        ' block.
        Do
            Using headerFont As New Font("Segoe UI", headerFontSize, FontStyle.Bold, GraphicsUnit.Pixel),
                textBrush As New SolidBrush(ActiveColourTheme.ForeGround)
                Dim textSize = g.MeasureString(Header, headerFont)

                g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

                If Mode = TileMode.List Then
                    ' In List mode the text begins at x = ListHeight (32), just past the 24 px
                    ' icon at x = 4, and is limited to 96 px of width.
                    If textSize.Width > 96 Then
                        headerFontSize -= 0.5
                        Continue Do
                    Else
                        Dim sp As New Point
                        sp.X = ListHeight
                        sp.Y = Height / 2 - textSize.Height / 2
                        g.DrawString(Header, headerFont, textBrush, sp)
                        Exit Do
                    End If
                Else
                    If textSize.Width > Width Then
                        headerFontSize -= 0.5
                        Continue Do
                    Else
                        Dim sp As New Point
                        ' Centred across the full width and placed 5 px below the top edge, above
                        ' the centred icon.
                        sp.X = (Width - textSize.Width) / 2
                        sp.Y = 5
                        g.DrawString(Header, headerFont, textBrush, sp)
                        Exit Do
                    End If
                End If

            End Using
        Loop

    End Sub

    ''' <summary>
    ''' Subclasses call this during painting to add a status image and text. In List mode only the
    ''' image is drawn, 30 px in from the right edge and centred vertically.
    ''' </summary>
    Protected Sub DrawFooter(g As Graphics, text As String, img As Image)

        If Mode = TileMode.List Then
            If img IsNot Nothing Then
                g.DrawImageUnscaled(img, Width - 30, Height / 2 - img.Height / 2)
            End If
        Else
            ' The text starts 2 px to the right of the image, or 4 px from the left edge when
            ' there is no image. The font then shrinks in 0.5 px steps until the text fits between
            ' that start and the right edge.
            Dim startX As Integer = If(img Is Nothing, 4, img.Width + 2)
            If img IsNot Nothing Then
                g.DrawImageUnscaled(img, 2, Height - (2 + img.Height))
            End If
            Dim footerFontSize = 14.0F
            Do
                Using footerFont As New Font("Segoe UI", footerFontSize, FontStyle.Bold, GraphicsUnit.Pixel),
                    textBrush As New SolidBrush(ActiveColourTheme.ForeGround)
                    Dim textSize = g.MeasureString(text, footerFont)

                    If textSize.Width > (Width - startX) Then
                        footerFontSize -= 0.5
                        Continue Do
                    Else
                        Dim pt As New Point
                        pt.X = startX
                        pt.Y = Height - textSize.Height - 4
                        g.DrawString(text, footerFont, textBrush, pt)
                        Exit Do
                    End If
                End Using
            Loop
        End If

    End Sub

#End Region


    Private Sub BaseTile_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter

        IsMouseOver = True
        Cursor = Cursors.Hand

    End Sub

    Private Sub BaseTile_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave

        IsMouseOver = False
        Cursor = Cursors.Default

    End Sub


    Protected Friend Sub PerformChanged()

        RaiseEvent Changed(Me, New EventArgs)

    End Sub

    Protected Sub PerformRemove()

        RaiseEvent Remove(Me, New EventArgs)

    End Sub

    Protected Sub PerformSetReceiver(Optional b As Boolean = True)

        ' Moves a separate receiver tile onto this tile's position before announcing it. The
        ' receiver, not this tile, is sent as the event sender.
        If RxTile IsNot Me Then RxTile.Location = Location
        RaiseEvent SetReceiver(RxTile, New EventArgs)

    End Sub

    Private Sub BaseTile_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick '  click impacting on parent not seen by tiles children

        ' Clicked is held back when the press turned into a drag. MouseClick is raised before
        ' MouseUp, so IsMoving is still set at that point.
        If Not IsMoving AndAlso e.Button = MouseButtons.Left Then RaiseEvent Clicked(Me, e)

    End Sub

    Private Sub BaseTile_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        ' only shifting one box at a time
        IsMouseDown = True
        IsMoving = False
        ' Cursor.Position is in screen coordinates and Location is relative to the parent. Adding
        ' the same offset back in MouseMove keeps the tile's relative position to the pointer.
        PositionOffset = Location - Cursor.Position

    End Sub

    Private Sub BaseTile_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp

        IsMouseDown = False
        IsMoving = False
        ' Focus is taken here so that later key releases reach KeyUp and then KeyPressed.
        Me.Focus() ' to capture key presses
    End Sub

    Private Sub BaseTile_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove

        If IsMouseDown Then IsMoving = True
        If IsMoving Then
            Location = PositionOffset + Cursor.Position
            ' The parent is repainted as well, so it can redraw whatever depends on the tile's new
            ' position.
            Parent.Refresh()
        End If

    End Sub

#Region "Key Press Handling"

    Private Sub BaseTile_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        KeyPressed(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Called from KeyUp with the released key; the base version does nothing, and subclasses
    ''' override it to respond to keys.
    ''' </summary>
    Protected Overridable Sub KeyPressed(key As System.Windows.Forms.Keys)
        ' Do nothing, only descends will use this
    End Sub

#End Region

End Class
