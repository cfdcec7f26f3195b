' The tests share the module Ulaz and show modal dialogs, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The Datoteka menu: Cancel in a file dialog reads and writes nothing, and Ctrl+X is left to the
''' text boxes. A timer closes each dialog with Cancel, as a user does; Mono keeps the file name
''' that the dialog was given.
''' </summary>
Public Class DatotekaTests

    ' Runs radnja, closes each modal window that it opens with Cancel, and counts them.
    Private Function Otkazi(ByVal radnja As Action) As Integer
        Dim otkazano As Integer = 0
        Dim tajmer As New Timer()
        tajmer.Interval = 300
        AddHandler tajmer.Tick, Sub()
                                    For Each prozor As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If prozor.Modal Then
                                            prozor.DialogResult = DialogResult.Cancel
                                            otkazano += 1
                                        End If
                                    Next
                                End Sub
        tajmer.Start()
        radnja()
        tajmer.Dispose()
        Return otkazano
    End Function

    <Fact>
    Public Sub OtkazanoOtvaranjeNeCitaPrethodnuDatoteku()
        Dim datoteka As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(datoteka, {"1", "2", "3", "4", "5", "6", "7", "8", "0.5"})
        Using forma As New Pocetna()
            forma.OpenFileDialog1.FileName = datoteka
            Assert.Equal(1, Otkazi(AddressOf forma.mnuOtvori.PerformClick))
            Assert.Equal("100000", forma.txtMasa.Text)
        End Using
        IO.File.Delete(datoteka)
    End Sub

    ''' <summary>
    ''' Items 1, 2 and 3 save the inputs, the results and the graph under a suggested name.
    ''' </summary>
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub OtkazanoSnimanjeNePiseDatoteku(ByVal stavka As Integer)
        Dim radniFolder As String = Environment.CurrentDirectory
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Environment.CurrentDirectory = folder
        Try
            Using forma As New Pocetna()
                forma.mnuGrafikUkupnogOdgovora.PerformClick()
                Assert.Equal(1, Otkazi(AddressOf forma.mnuDatoteka.MenuItems(stavka).PerformClick))
            End Using
            Assert.Empty(IO.Directory.GetFiles(folder))
        Finally
            Environment.CurrentDirectory = radniFolder
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CtrlXUTekstualnomPoljuNePitaZaIzlaz()
        Dim kljuc() As Object = {New Message(), Keys.Control Or Keys.X}
        Dim obrada As Reflection.MethodInfo = GetType(Control).GetMethod("ProcessCmdKey",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using forma As New Pocetna()
            ' False leaves the key to the text box, which cuts the selected text.
            Assert.Equal(0, Otkazi(Sub() Assert.False(CBool(obrada.Invoke(forma.txtMasa, kljuc)))))
        End Using
    End Sub

End Class
