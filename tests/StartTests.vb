''' <summary>
''' Checks a newly shown form: display reads 0 with blanked leading cells, step 2, floor 0.
''' </summary>
Public Class StartTests
    <Fact>
    Sub LoadShowsPowerZeroAndTheDefaultStepAndFloor()
        Using form As Form1 = ShowForm()
            Assert.Equal("10n 10n 100", Display(form))
            Assert.Equal("2", form.CBox1.Text)
            Assert.Equal("0", form.CBox2.Text)
        End Using
    End Sub
End Class
