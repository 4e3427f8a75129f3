''' <summary>
''' The program's start: the Code dialog first; on OK the Convert window runs as the program's
''' window, on Cancel the program ends.
''' </summary>
Module Program

    Sub Main()
        If My.Forms.Dialog1.ShowDialog() = DialogResult.OK Then
            Application.Run(My.Forms.converte)
        End If
    End Sub

End Module
