Imports WelraNor

Public Class ActivationTests
    <Fact>
    Public Sub HospitalEditionLoadsItsActivationData()
        erract.SoftName = erract.softwarenames.HospitalGate
        erract.loadActivationData()
        Assert.Equal("30102", MoSch.ProductCode)
        Assert.Equal(3, MoSch.EncodeNum)
        Assert.Equal("http://www.vendor.example/latestupdate/hupdate.txt", erract.UpdateLink)
        Assert.Equal("http://www.vendor.example/latestupdate/hversion.txt", erract.VersionURL)
    End Sub
End Class
