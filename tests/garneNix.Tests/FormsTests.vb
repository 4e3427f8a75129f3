' The forms make message loops of their own, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormsTests

    ''' <summary>
    ''' Runs show on this thread while a timer presses the accept or cancel button of every
    ''' Dialog1 that is open and closes every converte, which it hands back.
    ''' </summary>
    Private Shared Function Drive(show As Action, accept As Boolean) As converte
        ' Stays Nothing when no converte opens, for example when the dialog is cancelled and the
        ' program ends.
        Dim opened As converte = Nothing
        Using timer As New Timer With {.Interval = 100}
            ' The tick runs on this thread's message loop, which is turning inside show, so each
            ' tick acts on one form and then leaves with Exit For, since closing a form changes
            ' OpenForms.
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms
                        If TypeOf form Is Dialog1 AndAlso form.Visible Then
                            If accept Then form.AcceptButton.PerformClick() Else form.CancelButton.PerformClick()
                            Exit For
                        ElseIf TypeOf form Is converte Then
                            opened = CType(form, converte)
                            form.Close()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            ' Blocks in ShowDialog or Application.Run until the timer closes the form it shows.
            show()
        End Using
        Return opened
    End Function

    <Fact>
    Public Sub Dialog1HandsBackTheButtonPressed()
        Using dialog As New Dialog1()
            Assert.Equal("NOT COMPATIBLE", dialog.Controls("TextBox2").Text)
            Dim result As DialogResult
            Drive(Sub() result = dialog.ShowDialog(), accept:=True)
            Assert.Equal(DialogResult.OK, result)
            ' After accept the dialog is hidden, not disposed, so the same instance can be shown
            ' again below.
            Assert.False(dialog.Visible)

            Drive(Sub() result = dialog.ShowDialog(), accept:=False)
            Assert.Equal(DialogResult.Cancel, result)
        End Using
    End Sub

    <Fact>
    Public Sub ConverteOpensWithItsTextAndPictures()
        Using form As New converte()
            form.Show()
            Assert.Contains("Import Settings", form.Controls("Label1").Text)
            For number = 1 To 9
                Assert.NotNull(CType(form.Controls("PictureBox" & number), PictureBox).BackgroundImage)
            Next
            Assert.Equal(New Drawing.Size(786, 733), form.BackgroundImage.Size)
            Assert.Equal(New Drawing.Size(32, 32), form.Icon.Size)
        End Using
    End Sub

    <Fact>
    Public Sub TheStartOpensConverteOnlyWhenDialog1GetsOK()
        ' Main in Program is shared and takes no arguments, so Invoke gets Nothing for both.
        Dim main = GetType(Dialog1).Assembly.EntryPoint
        ' On Cancel, Main never reaches Application.Run, so Drive hands back Nothing.
        Assert.Null(Drive(Sub() main.Invoke(Nothing, Nothing), accept:=False))
        ' On OK, converte runs until the timer closes it, which ends Main.
        Assert.NotNull(Drive(Sub() main.Invoke(Nothing, Nothing), accept:=True))
    End Sub

End Class
