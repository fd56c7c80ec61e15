''' <summary>
''' Job 10: the progress dialog the writers and generators show.
''' </summary>
Public Class StatusFormTests

    ''' <summary>
    ''' Searches nested child controls as well and takes the first match, so a name that matches no
    ''' control throws rather than returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub ProgressLabelsAndCancel()
        Using form As New StatusForm()
            form.Show()
            form.UpdateStatusAll("Writing rays", "TrisY", 0, 2000, 1500)
            Assert.Equal(1500, Find(Of ProgressBar)(form, "ProgressBar").Value)
            ' Expects thousands separators, so 1500 of 2000 reads "1,500 of 2,000".
            Assert.Equal("Progress: 1,500 of 2,000", Find(Of Label)(form, "StatusLabel").Text)
            Assert.Equal("Writing rays", Find(Of Label)(form, "Label4").Text)
            Dim cancelled As Boolean = False
            ' The handler is attached before the click so the raised event is caught.
            AddHandler form.Cancelled, Sub(s, e) cancelled = True
            Find(Of Button)(form, "Button1").PerformClick()
            Assert.True(cancelled)
        End Using
    End Sub

End Class
