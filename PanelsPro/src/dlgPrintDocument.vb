Imports System.Windows.Documents
Imports System.Windows.Forms.Integration

Public Class dlgPrintDocument

    Public Sub New(doc As FlowDocument)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Viewer.Document = doc

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' Printing goes through the hosted WPF viewer, which shows its own print dialog.
        Viewer.Print()

    End Sub
End Class
