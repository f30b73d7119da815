''' <summary>
''' A page of the main window, for one device. The main window calls Init when it shows the page
''' and Deinit when it hides it; SetDevice gives the page its device.
''' </summary>
Public Class Page
    Inherits UserControl

    ''' <summary>
    ''' True until the page has built itself for its device (pages clear it in Init).
    ''' </summary>
    Protected First As Boolean = True

    Public Property Device As Renriren.Device.Device

    ''' <summary>
    ''' Called when the page is shown: sets its texts from the active language.
    ''' </summary>
    Public Overridable Sub Init()
        InitStrings()
    End Sub

    ''' <summary>
    ''' Called when the page is hidden; pages stop their updates here.
    ''' </summary>
    Public Overridable Sub Deinit()
    End Sub

    ''' <summary>
    ''' Gives the page its device; another device than before makes the page build itself again.
    ''' </summary>
    Public Overridable Sub SetDevice(dev As Renriren.Device.Device)
        If dev IsNot Device Then First = True
        Device = dev
    End Sub

    ''' <summary>
    ''' Sets the texts of the page's controls from the active language.
    ''' </summary>
    Public Overridable Sub InitStrings()
        AppGlobals.ActiveLanguage.UpdateTree(Me)
    End Sub

End Class
