Namespace My
    ''' <summary>
    ''' Der Start des Programms (MyType WindowsForms): Hauptfenster ist AppStart, verborgen;
    ''' das Programm endet, wenn AppStart geschlossen wird.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            IsSingleInstance = False
            EnableVisualStyles = True
            SaveMySettingsOnExit = False
            ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            MainForm = Global.IxleDor.AppStart
        End Sub
    End Class
End Namespace
