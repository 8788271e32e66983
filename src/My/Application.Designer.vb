Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The start form is the default instance, which Module1 and the other forms reach as Form1.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Yaesu_Combo.Form1
        End Sub
    End Class
End Namespace
