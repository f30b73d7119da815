Imports Renriren.Controls
Imports Xunit

''' <summary>
''' The main window comes up with its menu, side bar and home page (needs a display: xvfb-run).
''' </summary>
<Collection("AppGlobals")>
Public Class MainFormTests

    Private Class TestMain
        Inherits frmMain

        Public ReadOnly Property SideBar As SideBar
            Get
                Return pnlSideBar
            End Get
        End Property

        Public ReadOnly Property Home As Page
            Get
                Return HomePage
            End Get
        End Property

        Public ReadOnly Property Shown As Page
            Get
                Return ActivePage
            End Get
        End Property
    End Class

    <Fact>
    Public Sub MainFormComesUpWithItsSideBar()
        Using f As New TestMain()
            f.Show()
            Application.DoEvents()
            Assert.Same(f, AppGlobals.MainForm)
            Assert.True(f.SideBar.Visible)
            Dim buttons = {f.SideBar.btnSummary, f.SideBar.btnStatus, f.SideBar.btnConfiguration, f.SideBar.btnVoting,
                           f.SideBar.btnCalibration, f.SideBar.btnEventLogging, f.SideBar.btnService, f.SideBar.btnReports}
            Assert.All(buttons, Sub(b) Assert.False(b.Enabled))
            Assert.Equal("Summary", f.SideBar.btnSummary.Text)
            Assert.Same(f.Home, f.Shown)

            ' A page given to a button is shown when the button is clicked.
            Dim logging As New Page()
            f.SideBar.btnEventLogging.Page = logging
            f.SideBar.btnEventLogging.PerformClick()
            Assert.Same(logging, f.Shown)
            Assert.True(f.SideBar.btnEventLogging.Selected)
            f.Close()
        End Using
    End Sub

End Class
