Namespace My

    'The compiler's Sub Main runs this application, which opens Form1 as the main form.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Whack_a_mole.Form1
        End Sub
    End Class
End Namespace
