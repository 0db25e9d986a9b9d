Partial Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Application title
        ApplicationTitle.Text = "TalnoDor Pharmacy Management System For " & My.Settings.ShopName & " " & My.Settings.GenericName & My.Settings.Address & " Nigeria"

        'Version info
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        ' This replaces the major.minor text formatted on the line above, so the label shows only
        ' this fixed trial notice.
        Version.Text = " 5 Months Trial Version"
        'Copyright info
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    
End Class
