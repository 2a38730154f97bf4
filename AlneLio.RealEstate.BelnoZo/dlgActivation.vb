''' <summary>
''' Launches Internet Explorer at the vendor's purchase page when the purchase link is opened.
''' </summary>
Public Class dlgActivation

    Private Sub lnkPurchase_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkPurchase.OpenLink
        Process.Start("IExplore.exe", "http://www.vendor-site.example")
    End Sub
End Class
