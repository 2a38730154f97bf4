' Starts the application by registering DevExpress skins and form skinning, then running
' frmContainer as the main form.
Imports DevExpress.UserSkins
Imports DevExpress.Skins

Public Class JalraTra
    <STAThread()> _
    Shared Sub Main()
        OfficeSkins.Register()
        BonusSkins.Register()
        SkinManager.EnableFormSkins()

        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()

        Application.EnableVisualStyles()
        ' Must run before any window is created, so it comes before Application.Run.
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frmContainer())
    End Sub
End Class
