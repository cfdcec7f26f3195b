''' <summary>
''' Each test creates Pocetna, sets its fields and clicks its menu items as a user does. The figures
''' are those of the closed form for the designer's defaults and for a few damping cases.
''' </summary>
Public Class ProracunTests

    Private Function NovaForma(ByVal ParamArray unos() As String) As Pocetna
        Dim forma As New Pocetna()
        Dim polja() As TextBox = {forma.txtMasa, forma.txtKrutost, forma.txtPrigusenje, forma.txtPocetnoPomeranje,
            forma.txtPocetnaBrzina, forma.txtFo, forma.txtOmegaSile, forma.txtUkupnoVreme, forma.txtInkrementVremena}
        For i As Integer = 0 To unos.Length - 1
            polja(i).Text = unos(i)
        Next
        Return forma
    End Function

    ''' <summary>
    ''' Items 0, 1 and 2 of the Proracun menu draw the total, transient and steady-state response.
    ''' </summary>
    <Theory>
    <InlineData(0, 0.42283, 0.8)>
    <InlineData(1, 0.37816, 0.7)>
    <InlineData(2, 0.07498, 93.3)>
    Public Sub OdgovorCrtaGrafikINajveciPomeraj(ByVal stavka As Integer, ByVal najveciX As Double, ByVal vreme As Double)
        Using forma As Pocetna = NovaForma()
            forma.mnuProracun.MenuItems(stavka).PerformClick()
            Assert.Equal(najveciX, Ulaz.trenutnoNajveciX, 5)
            Assert.Equal(vreme, Ulaz.vremeTrenutnoNajvecegX, 9)
            Assert.Equal(stavka + 1, Ulaz.kontrola)
            Assert.NotNull(forma.pctGrafik.Image)
            Assert.True(forma.mnuSnimiGrafik.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RezultatiImajuRedZaSvakiUzorak()
        Using forma As Pocetna = NovaForma()
            forma.mnuRezultatiProracuna.PerformClick()
            Dim redovi() As String = forma.txtRezultati.Lines
            ' A header, 1001 samples from 0 to 100 s and the line with the largest |x|.
            Assert.Equal(1003, redovi.Length)
            Assert.Equal(0.01, CDbl(redovi(1).Split(ControlChars.Tab)(1)), 9)
            Assert.Equal(1.0, CDbl(redovi(11).Split(ControlChars.Tab)(0)), 9)
            Assert.Equal(0.35755, CDbl(redovi(11).Split(ControlChars.Tab)(1)), 5)
            Assert.Contains("0.422831", redovi(1002))
        End Using
    End Sub

    ''' <summary>
    ''' Free response of m 1000 kg, k 1 kN/m (omega 1 rad/s) from xo 0.5 m and vo 1 m/s: over-damped
    ''' (zeta 2), critical (zeta 1, x = (0.5 + 1.5 t) e^-t) and negative damping (zeta -0.1, growing).
    ''' </summary>
    <Theory>
    <InlineData("4000", 0.672973, 0.49)>
    <InlineData("2000", 0.770121, 0.67)>
    <InlineData("-200", 2.477085, 10.0)>
    Public Sub SlucajeviPrigusenja(ByVal prigusenje As String, ByVal najveciX As Double, ByVal vreme As Double)
        Using forma As Pocetna = NovaForma("1000", "1", prigusenje, "0.5", "1", "0", "5", "10", "0.01")
            forma.mnuGrafikUkupnogOdgovora.PerformClick()
            Assert.Equal(najveciX, Ulaz.trenutnoNajveciX, 6)
            Assert.Equal(vreme, Ulaz.vremeTrenutnoNajvecegX, 9)
        End Using
    End Sub

End Class
