Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        'Makes Form1 the main form that the compiler's Sub Main opens.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Assembly_Info_vbn.Form1
        End Sub
    End Class
End Namespace
