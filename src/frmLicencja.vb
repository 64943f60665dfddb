''' <summary>
''' Shows the license form. Clicking a label opens a web address through the system shell. On load,
''' the text in tbxCopy is left unselected. Any change to that text moves focus to the subscription
''' number box.
''' </summary>
Public Class frmLicencja

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub lblVelriRel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVelriRel.Click
        Dim startinfo As New System.Diagnostics.ProcessStartInfo
        startinfo.FileName = "http://www.velrirel.example"
        ' The address is passed as the file name, so the shell opens it with the default handler
        ' for that kind of address.
        System.Diagnostics.Process.Start(startinfo)
    End Sub

    Private Sub tbxCopy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxCopy.TextChanged
        Me.txbNrSubskrypcji.Focus()

    End Sub

    Private Sub frmLicencja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Zeroing the selection keeps the copied text from opening highlighted.
        tbxCopy.SelectionStart = 0
        tbxCopy.SelectionLength = 0

    End Sub
End Class
