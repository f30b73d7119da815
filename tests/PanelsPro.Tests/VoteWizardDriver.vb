Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.VortexEnums
Imports PanelsPro
Imports WF = System.Windows.Forms

''' <summary> Drives the Voting page's vote wizard and the pages around it as a user does </summary>
Friend Module VoteWizardDriver

    ''' <summary> The page for dev shown once its sections are read (a panel's votes take a while) </summary>
    Friend Function ShowPage(Of T As {Page, New})(host As Form, dev As Device) As T
        Dim page As New T() With {.Dock = DockStyle.Fill}
        AppGlobals.ActiveDevice = dev
        host.Controls.Add(page)
        page.SetDevice(dev)
        page.Init()
        Dim until = Date.Now.AddSeconds(180)
        WaitFor(Function() Date.Now > until OrElse FindAll(Of ConfigPage)(page).All(Function(p) p.Enabled))
        Return page
    End Function

    Friend Sub Click(root As Control, name As String)
        Find(Of WF.Button)(root, name).PerformClick()
    End Sub

    ''' <summary> Configure, detector det picked in the tree, Add Relay, the link set to relay key relay and type </summary>
    Friend Function Link(wizard As pgVortexVoteWizard, det As Integer, relay As Integer, type As VortexAlarmNotify) As VortexVoteCanvas
        Click(wizard, "btnConfigure")
        Dim tree = Find(Of TreeView)(wizard, "tvwView")
        tree.SelectedNode = tree.Nodes(1).Nodes.Cast(Of TreeNode)().Single(Function(n) DirectCast(n.Tag, ModelItem).Index = det)
        Click(wizard, "btnAddRelay")
        Dim canvas = Find(Of VortexVoteCanvas)(wizard, "voteCanvas")
        Dim tile = FindAll(Of LinkTile)(canvas).Single(Function(t) t.IsUndefined)
        tile.TargetModelItem = canvas.WorkingModel.Relays(CType(relay, VortexVoteBlock))
        tile.LinkType = type
        Return canvas
    End Function

    ''' <summary> Runs body answering special, the progress dialog when done and Yes to a message; the texts seen </summary>
    Friend Function Answering(body As Action, Optional special As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim said As New List(Of String)
        WithModals(body, Function(f)
                If special IsNot Nothing AndAlso special(f) Then Return True
                If TypeOf f Is dlgCreating Then Return False
                If TypeOf f Is dlgProgress Then
                    Dim ok = FindAll(Of WF.Button)(f).First(Function(b) b.DialogResult = DialogResult.OK)
                    If ok.Enabled Then said.Add(CStr(FindAll(Of ListBox)(f).Single().Items.Cast(Of Object)().Last())) : ok.PerformClick()
                    Return ok.Enabled
                End If
                said.Add(String.Join(" ", FindAll(Of WF.Label)(f).Select(Function(l) l.Text)))
                f.DialogResult = DialogResult.Yes
                Return True
            End Function)
        Return said
    End Function

End Module
