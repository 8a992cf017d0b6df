''' <summary>
''' Checks that the main form's first three buttons each show a group form: Form3, Form4 and Form5
''' in turn.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub EachMainButtonShowsItsGroupForm()
        Run(Sub()
                Dim main = Forms.Form1
                main.Show()
                main.Button1.PerformClick()
                Assert.True(Forms.Form3.Visible)
                main.Button2.PerformClick()
                Assert.True(Forms.Form4.Visible)
                main.Button3.PerformClick()
                Assert.True(Forms.Form5.Visible)
            End Sub)
    End Sub

End Class
