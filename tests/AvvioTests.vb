' Avvio: la schermata iniziale con titolo, versione e copyright dell'assembly, poi il login,
' che si chiude con Annulla.
Public Class AvvioTests

    <Fact>
    Public Sub SplashScreen_TitoloVersioneCopyright_PoiLoginConAnnulla()
        Dim info As New ApplicationServices.AssemblyInfo(GetType(SplashScreen).Assembly)
        Using frm As New SplashScreen
            frm.Show()
            Assert.Equal("Conto8.NET", info.Title)
            Assert.Equal(info.Title, frm.ApplicationTitle.Text)
            Assert.Equal(String.Format("Versione {0}.{1:00}", info.Version.Major, info.Version.Minor), frm.Version.Text)
            Assert.Equal(info.Copyright, frm.Copyright.Text)
            frm.Close()
        End Using
        Dim fLogin As New FrmLogin
        fLogin.Show()
        fLogin.Cancel.PerformClick()
        Assert.True(fLogin.IsDisposed)
    End Sub

End Class
