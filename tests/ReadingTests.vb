Public Class ReadingTests

    <Fact>
    Public Sub ReadingShowsTemperatureHumidityAndDewPoint()
        Using form = NewForm("20 50")
            Read(form)
            Assert.Equal("Device 1", form.cb_COM.Text)
            Assert.Equal("20.00C", form.LabTEMP.Text)
            Assert.Equal("50.00", form.LabHUM.Text)
            Assert.Equal("9.27", form.LabDEW.Text)
        End Using
    End Sub

End Class
