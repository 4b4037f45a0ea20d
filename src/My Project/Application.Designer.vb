Namespace My

    ''' <summary>
    ''' The start: the application framework of MyType WindowsForms runs Form_Main as the main
    ''' form and ends when it closes.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Sleep_Timer.Form_Main
        End Sub

    End Class

End Namespace
