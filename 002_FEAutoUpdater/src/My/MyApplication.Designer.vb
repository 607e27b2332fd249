Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FE_Auto_Updater.Form1
        End Sub
    End Class
End Namespace
