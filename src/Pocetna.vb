' Runs a window that computes and plots the response of a damped single-degree-of-freedom
' oscillator under a harmonic force, from nine values typed into text boxes. Menu items and tab
' clicks pick a mode (1 total, 2 transient, 3 steady-state), set which of pctGrafik and
' txtRezultati is visible, and call proracun. Every repaint of the form calls proracun again with
' the mode last stored in Ulaz.kontrola. proracun and each file menu item first run
' uzimanjePodatakaIzTextualnihPolja, which leaves its verdict in Ulaz.odgovorTextualnihPolja, and
' go on only when it is True. The inputs can be saved to and loaded from a nine-line file, and the
' sample table and the drawn graph can also be saved.
Partial Public Class Pocetna

    ''' <summary>
    ''' Windows Forms dialogs such as the open and save dialogs need the single-threaded apartment
    ''' on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Blocks in the message loop until this form closes, so all further work runs from the
        ' form's event handlers.
        Application.Run(New Pocetna())
    End Sub
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Each of the three graph menu items selects the tab for its mode, shows the picture box and
    ''' hides the text box, then recomputes with that mode.
    ''' </summary>
    Private Sub mnuGrafikUkupnogOdgovora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrafikUkupnogOdgovora.Click
        Me.TabControl1.SelectedIndex = 0
        Me.pctGrafik.Visible = True
        Me.txtRezultati.Visible = False
        proracun(1)
    End Sub
    Private Sub mnuGrafikProlaznogOdgovora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrafikProlaznogOdgovora.Click
        Me.TabControl1.SelectedIndex = 1
        Me.pctGrafik.Visible = True
        Me.txtRezultati.Visible = False
        proracun(2)
    End Sub
    Private Sub mnuGrafikUstaljenogOdgovora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrafikUstaljenogOdgovora.Click
        Me.TabControl1.SelectedIndex = 2
        Me.pctGrafik.Visible = True
        Me.txtRezultati.Visible = False
        proracun(3)
    End Sub
    ''' <summary>
    ''' The table tab shows samples of the total response, so the mode passed here is 1, the same as
    ''' for the first graph.
    ''' </summary>
    Private Sub mnuRezultatiProracuna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRezultatiProracuna.Click
        Me.TabControl1.SelectedIndex = 3
        Me.pctGrafik.Visible = False
        Me.txtRezultati.Visible = True
        proracun(1)
    End Sub

    ''' <summary>
    ''' Mirrors the four menu handlers, so clicking a tab directly gives the same view and mode as
    ''' the matching menu item; only the branch for the selected tab runs.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If Me.TabControl1.SelectedTab Is TabPage1 Then
            Me.pctGrafik.Visible = True
            Me.txtRezultati.Visible = False
            proracun(1)
        End If
        If Me.TabControl1.SelectedTab Is TabPage2 Then
            Me.pctGrafik.Visible = True
            Me.txtRezultati.Visible = False
            proracun(2)
        End If
        If Me.TabControl1.SelectedTab Is TabPage3 Then
            Me.pctGrafik.Visible = True
            Me.txtRezultati.Visible = False
            proracun(3)
        End If
        If Me.TabControl1.SelectedTab Is TabPage4 Then
            Me.pctGrafik.Visible = False
            Me.txtRezultati.Visible = True
            proracun(1)
        End If
    End Sub

    Private Sub Pocetna_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Recomputes on every form repaint with the last mode, which keeps pctGrafik.Image in step
        ' with the inputs; the stored failing input in proracun keeps an unchanged bad entry from
        ' raising its message again and again.
        proracun(Ulaz.kontrola)
    End Sub

    ''' <summary>
    ''' This computes the response chosen by the mode (1 total, 2 transient, 3 steady-state) of
    ''' m x'' + c x' + k x = Fo sin(Omega t), x(0) = xo, x'(0) = vo, in closed form, at t = 0, dt,
    ''' 2dt, ... up to the total time. It draws the response into pctGrafik.Image and writes the
    ''' samples to txtRezultati. k and Fo are entered in kN, so both are turned into N here.
    ''' </summary>
    Private Sub proracun(ByVal rezim As Integer)
        ' Inputs that have failed the check are not checked again. Otherwise the repaint that
        ' follows the error message, or the one that Mono runs inside a click before the click's
        ' own call, would show the message again at once. The old curve goes before the check, so
        ' it does not come back beside the error message.
        Static neispravniUnos As String = Nothing
        ' Joins the nine raw field texts with tabs into one key, so a change in any field gives a
        ' key different from the one that last failed.
        Dim unos As String = Me.txtMasa.Text & vbTab & Me.txtKrutost.Text & vbTab & Me.txtPrigusenje.Text _
            & vbTab & Me.txtPocetnoPomeranje.Text & vbTab & Me.txtPocetnaBrzina.Text & vbTab & Me.txtFo.Text _
            & vbTab & Me.txtOmegaSile.Text & vbTab & Me.txtUkupnoVreme.Text & vbTab & Me.txtInkrementVremena.Text
        ' Leaves before Ulaz.kontrola is set, so a repeated failure does not change the mode that
        ' the next repaint uses.
        If unos = neispravniUnos Then Exit Sub
        ' Stored so that Pocetna_Paint can repeat the same mode later.
        Ulaz.kontrola = rezim
        ' Every repaint draws a new Bitmap, so the one it replaces is released here.
        Dim staraSlika As Image = Me.pctGrafik.Image
        Me.pctGrafik.Image = Nothing
        If staraSlika IsNot Nothing Then staraSlika.Dispose()
        ' The key is recorded before the check and cleared only after the check passes, so after a
        ' failure it holds exactly the input that failed.
        neispravniUnos = unos
        Me.uzimanjePodatakaIzTextualnihPolja(Ulaz.odgovorTextualnihPolja)
        If Ulaz.odgovorTextualnihPolja = False Then Exit Sub
        neispravniUnos = Nothing

        ' These conversions run only after the check has accepted all nine fields as numeric, with
        ' mass and stiffness above zero, so omega below is real and nonzero.
        Dim m As Double = CDbl(Me.txtMasa.Text)
        Dim k As Double = CDbl(Me.txtKrutost.Text) * 1000
        Dim c As Double = CDbl(Me.txtPrigusenje.Text)
        Dim xo As Double = CDbl(Me.txtPocetnoPomeranje.Text)
        Dim vo As Double = CDbl(Me.txtPocetnaBrzina.Text)
        Dim Fo As Double = CDbl(Me.txtFo.Text) * 1000
        Dim omegaSile As Double = CDbl(Me.txtOmegaSile.Text)
        Dim ukupnoVreme As Double = CDbl(Me.txtUkupnoVreme.Text)
        Dim inkrement As Double = CDbl(Me.txtInkrementVremena.Text)

        ' Steady-state: xp(t) = amplituda sin(omegaSile t - fi).
        Dim omega As Double = Math.Sqrt(k / m)
        ' Worked example: m = 10 kg, stiffness 1 kN/m (k = 1000 N/m) and c = 20 give omega = 10
        ' rad/s and zeta = 20 / (2 * 10 * 10) = 0.1.
        Dim zeta As Double = c / (2 * m * omega)
        Dim r As Double = omegaSile / omega
        ' With omegaSile = 10 in that example, r = 1, so amplituda = (Fo / k) / sqrt(0 + 0.2^2) =
        ' 5 Fo / k, and fi = Atan2(0.2, 0) = pi/2. Atan2 keeps fi in the right quadrant once r
        ' passes 1 and 1 - r^2 turns negative.
        Dim amplituda As Double = (Fo / k) / Math.Sqrt((1 - r ^ 2) ^ 2 + (2 * zeta * r) ^ 2)
        Dim fi As Double = Math.Atan2(2 * zeta * r, 1 - r ^ 2)

        ' Transient: the free response that takes what xp(0) and xp'(0) leave of xo and vo, so
        ' the total response meets both initial conditions. Damping may be zero or negative.
        Dim xh0 As Double = xo + amplituda * Math.Sin(fi)
        ' Since xp(0) = -amplituda sin(fi) and xp'(0) = amplituda omegaSile cos(fi), xh0 and vh0
        ' are xo - xp(0) and vo - xp'(0).
        Dim vh0 As Double = vo - amplituda * omegaSile * Math.Cos(fi)
        ' The branch below picks the closed form of the free response by |zeta|. Each form returns
        ' xh0 at t = 0 with slope vh0.
        Dim prolazni As Func(Of Double, Double)
        ' With |zeta| below one, the response oscillates at omegaD inside an exponential envelope
        ' that decays for positive zeta and grows for negative zeta.
        If Math.Abs(zeta) < 1 Then
            Dim omegaD As Double = omega * Math.Sqrt(1 - zeta ^ 2)
            ' The sine coefficient makes the slope at t = 0 equal vh0, because differentiating
            ' gives -zeta omega xh0 + (vh0 + zeta omega xh0) = vh0.
            prolazni = Function(vreme) Math.Exp(-zeta * omega * vreme) * (xh0 * Math.Cos(omegaD * vreme) _
                + (vh0 + zeta * omega * xh0) / omegaD * Math.Sin(omegaD * vreme))
        ElseIf Math.Abs(zeta) = 1 Then
            ' This branch is chosen only on exact equality. For example, m = 10, k = 1000 and c =
            ' 200 reach it, since zeta = 200 / (2 * 10 * 10) = 1 exactly. The double root -zeta
            ' omega gives the factor that is linear in t.
            prolazni = Function(vreme) Math.Exp(-zeta * omega * vreme) * (xh0 + (vh0 + zeta * omega * xh0) * vreme)
        Else
            ' Above one, the characteristic roots are real and distinct, so s1 - s2 = 2 omega
            ' sqrt(zeta^2 - 1) is never zero here.
            Dim s1 As Double = omega * (-zeta + Math.Sqrt(zeta ^ 2 - 1))
            Dim s2 As Double = omega * (-zeta - Math.Sqrt(zeta ^ 2 - 1))
            ' From c1 + c2 = xh0 and c1 s1 + c2 s2 = vh0 follows c1 = (vh0 - s2 xh0) / (s1 - s2),
            ' and the second coefficient is xh0 - c1.
            Dim c1 As Double = (vh0 - s2 * xh0) / (s1 - s2)
            prolazni = Function(vreme) c1 * Math.Exp(s1 * vreme) + (xh0 - c1) * Math.Exp(s2 * vreme)
        End If

        ' Each sample is i * inkrement, so the error of the step does not add up over the samples.
        Dim brojKoraka As Integer = CInt(Math.Floor(ukupnoVreme / inkrement + 0.000000001))
        ' Every sample is kept, because the drawing pass below needs all of them after the largest
        ' |x| is known.
        Dim x(brojKoraka) As Double
        Dim tekst As New System.Text.StringBuilder("t [s]" & vbTab & "x [m]" & vbCrLf)
        ' The maximum is reset on each run and shared through Ulaz. Only a strictly larger |x|
        ' replaces it, so a tie keeps the earlier time.
        Ulaz.trenutnoNajveciX = 0.0
        Ulaz.vremeTrenutnoNajvecegX = 0.0
        For i As Integer = 0 To brojKoraka
            Dim t As Double = i * inkrement
            Dim ustaljeni As Double = amplituda * Math.Sin(omegaSile * t - fi)
            ' Mode 1 gives the sum of the two parts, mode 2 the transient, and any other mode,
            ' including 3, the steady-state.
            Select Case rezim
                Case 1
                    x(i) = prolazni(t) + ustaljeni
                Case 2
                    x(i) = prolazni(t)
                Case Else
                    x(i) = ustaljeni
            End Select
            If Math.Abs(x(i)) > Ulaz.trenutnoNajveciX Then
                Ulaz.trenutnoNajveciX = Math.Abs(x(i))
                Ulaz.vremeTrenutnoNajvecegX = t
            End If
            ' One tab-separated row per sample, with both values in G6, which is at most six
            ' significant digits.
            tekst.Append(Format(t, "G6") & vbTab & Format(x(i), "G6") & vbCrLf)
        Next
        Dim najveci As String = "Najveci |x| = " & Format(Ulaz.trenutnoNajveciX, "G6") & " m, t = " _
            & Format(Ulaz.vremeTrenutnoNajvecegX, "G6") & " s"
        ' The summary line ends the text without a trailing line break. The same string is also
        ' drawn on the graph.
        Me.txtRezultati.Text = tekst.ToString() & najveci

        ' The graph is an image, so it survives a repaint of the picture box and can be saved. The
        ' time span fills the width and the largest |x| takes four tenths of the height above and
        ' below the time axis; a response that stays zero lies on the axis.
        Dim sirina As Integer = Me.pctGrafik.ClientSize.Width
        ' Both sizes come from the picture box at the moment of the call, so the bitmap matches
        ' its client area at that time.
        Dim visina As Integer = Me.pctGrafik.ClientSize.Height
        Dim razmera As Double = 0.0
        ' Example: visina = 300 and a largest |x| of 0.02 m give razmera = 6000 pixels per metre,
        ' so x = 0.02 lands at y = 150 - 120 = 30 and x = -0.02 at y = 270. When every sample is
        ' zero, razmera stays 0 and no division by zero happens.
        If Ulaz.trenutnoNajveciX > 0 Then razmera = 0.4 * visina / Ulaz.trenutnoNajveciX
        Dim tacke(brojKoraka) As PointF
        For i As Integer = 0 To brojKoraka
            ' The x pixel is the sample time's share of ukupnoVreme across sirina - 1 pixels.
            ' Screen y grows downward, so positive x is drawn above the axis.
            tacke(i) = New PointF(CSng(i * inkrement / ukupnoVreme * (sirina - 1)), CSng(visina / 2 - x(i) * razmera))
        Next
        Dim slika As New Bitmap(sirina, visina)
        ' Drawing goes to an off-screen bitmap, and its Graphics object is disposed before the
        ' bitmap is handed to the picture box.
        Dim g As Graphics = Graphics.FromImage(slika)
        g.Clear(Color.White)
        g.DrawLine(Pens.Black, 0, visina \ 2, sirina, visina \ 2)
        g.DrawLines(Pens.Blue, tacke)
        g.DrawString(najveci, Me.Font, Brushes.Black, 4, 4)
        g.Dispose()
        ' The picture box now holds this bitmap until the next run of proracun disposes it.
        Me.pctGrafik.Image = slika
        ' Saving the graph becomes possible only once a graph has been drawn.
        Me.mnuSnimiGrafik.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes its verdict to Ulaz.odgovorTextualnihPolja, the same field that every caller passes
    ''' in and then reads.
    ''' </summary>
    Public Sub uzimanjePodatakaIzTextualnihPolja(ByRef pitanje As Boolean)
        ' AndAlso stops at the first failing test, so the comparisons of text with 0 run only
        ' after all nine texts are known to be numeric; VB converts each such text to Double for
        ' the comparison. Damping, initial displacement and velocity, force amplitude and forcing
        ' frequency may be zero or negative.
        If IsNumeric(Me.txtMasa.Text) = True AndAlso IsNumeric(Me.txtKrutost.Text) = True _
        AndAlso IsNumeric(Me.txtPrigusenje.Text) = True AndAlso IsNumeric(Me.txtPocetnoPomeranje.Text) = True _
        AndAlso IsNumeric(Me.txtPocetnaBrzina.Text) = True AndAlso IsNumeric(Me.txtFo.Text) = True _
        AndAlso IsNumeric(Me.txtOmegaSile.Text) = True AndAlso IsNumeric(Me.txtUkupnoVreme.Text) = True _
        AndAlso IsNumeric(Me.txtInkrementVremena.Text) = True AndAlso Me.txtUkupnoVreme.Text > 0 _
        AndAlso Me.txtInkrementVremena.Text > 0 AndAlso CDbl(Me.txtUkupnoVreme.Text) > CDbl(Me.txtInkrementVremena.Text) _
        AndAlso Me.txtMasa.Text > 0 AndAlso Me.txtKrutost.Text > 0 Then
            Ulaz.odgovorTextualnihPolja = True
        Else
            ' Clears only what is on screen in the picture box, drawing straight onto the
            ' control's surface; pctGrafik.Image itself is not touched here.
            Using grafika As Graphics = Me.pctGrafik.CreateGraphics
                grafika.Clear(Color.White)
            End Using
            MessageBox.Show("Greska u unosu podataka vezanih za pocetne podatke proracuna!", "Greska!")
            Ulaz.odgovorTextualnihPolja = False
        End If
    End Sub

    ''' <summary>
    ''' Loading requires the current fields to pass the check first. While the dialog and the read
    ''' run, the nine fields are disabled, and the Finally block enables them again.
    ''' </summary>
    Private Sub mnuOtvori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOtvori.Click
        Try

            Me.uzimanjePodatakaIzTextualnihPolja(Ulaz.odgovorTextualnihPolja)

            If Ulaz.odgovorTextualnihPolja = True Then

                Me.txtMasa.Enabled = False
                Me.txtKrutost.Enabled = False
                Me.txtPrigusenje.Enabled = False
                Me.txtPocetnoPomeranje.Enabled = False
                Me.txtPocetnaBrzina.Enabled = False
                Me.txtFo.Enabled = False
                Me.txtOmegaSile.Enabled = False
                Me.txtUkupnoVreme.Enabled = False
                Me.txtInkrementVremena.Enabled = False

                Me.OpenFileDialog1.Filter = "SDOF (*.sdof)|*.sdof"
                ' A cancelled dialog empties FileName, which the inner block treats as nothing to
                ' open.
                If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Me.OpenFileDialog1.FileName = ""

                ' Cancel empties the file name, and an empty file name leaves the block without
                ' reading anything. Exit Try still runs the Finally block.
                Try
                    '
                    If Me.OpenFileDialog1.FileName = "" Then
                        Exit Try
                    Else
                        ' File number 1 is the only one this form uses. The nine lines are read in
                        ' the same order that mnuSnimiPocetneVrednosti_Click writes them. A file
                        ' with fewer lines makes LineInput throw, which the Catch reports, and
                        ' fields read before that keep their new text.
                        FileOpen(1, Me.OpenFileDialog1.FileName, OpenMode.Input, OpenAccess.Default)
                    End If
                    '
                    Me.txtMasa.Text = LineInput(1)
                    Me.txtKrutost.Text = LineInput(1)
                    Me.txtPrigusenje.Text = LineInput(1)
                    Me.txtPocetnoPomeranje.Text = LineInput(1)
                    Me.txtPocetnaBrzina.Text = LineInput(1)
                    Me.txtFo.Text = LineInput(1)
                    Me.txtOmegaSile.Text = LineInput(1)
                    Me.txtUkupnoVreme.Text = LineInput(1)
                    Me.txtInkrementVremena.Text = LineInput(1)
                    FileClose(1)
                    '
                Catch
                    MessageBox.Show("Greska pri citanju datoteke!", "Greska!")

                Finally
                    Me.txtMasa.Enabled = True
                    Me.txtKrutost.Enabled = True
                    Me.txtPrigusenje.Enabled = True
                    Me.txtPocetnoPomeranje.Enabled = True
                    Me.txtPocetnaBrzina.Enabled = True
                    Me.txtFo.Enabled = True
                    Me.txtOmegaSile.Enabled = True
                    Me.txtUkupnoVreme.Enabled = True
                    Me.txtInkrementVremena.Enabled = True
                    ' Runs on cancel, success and failure alike, so file number 1 is not left open
                    ' after a read error.
                    FileClose(1)
                End Try

            Else
                Using grafika As Graphics = Me.pctGrafik.CreateGraphics
                    grafika.Clear(Color.White)
                End Using
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Writes the nine field texts, one per line, in the order that mnuOtvori_Click reads them
    ''' back. OpenMode.Output replaces any earlier content of the chosen file.
    ''' </summary>
    Private Sub mnuSnimiPocetneVrednosti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSnimiPocetneVrednosti.Click
        Try

            Me.uzimanjePodatakaIzTextualnihPolja(Ulaz.odgovorTextualnihPolja)

            If Ulaz.odgovorTextualnihPolja = True Then

                Me.txtMasa.Enabled = False
                Me.txtKrutost.Enabled = False
                Me.txtPrigusenje.Enabled = False
                Me.txtPocetnoPomeranje.Enabled = False
                Me.txtPocetnaBrzina.Enabled = False
                Me.txtFo.Enabled = False
                Me.txtOmegaSile.Enabled = False
                Me.txtUkupnoVreme.Enabled = False
                Me.txtInkrementVremena.Enabled = False

                Me.SaveFileDialog1.Filter = "SDOF (*.sdof)|*.sdof"
                ' Default name offered in the dialog; the .sdof filter supplies the extension.
                Me.SaveFileDialog1.FileName = "Proracun 01"
                If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Me.SaveFileDialog1.FileName = ""

                Try

                    If Me.SaveFileDialog1.FileName = "" Then
                        Exit Try
                    Else
                        FileOpen(1, Me.SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Default)
                    End If

                    PrintLine(1, Me.txtMasa.Text)
                    PrintLine(1, Me.txtKrutost.Text)
                    PrintLine(1, Me.txtPrigusenje.Text)
                    PrintLine(1, Me.txtPocetnoPomeranje.Text)
                    PrintLine(1, Me.txtPocetnaBrzina.Text)
                    PrintLine(1, Me.txtFo.Text)
                    PrintLine(1, Me.txtOmegaSile.Text)
                    PrintLine(1, Me.txtUkupnoVreme.Text)
                    PrintLine(1, Me.txtInkrementVremena.Text)
                    FileClose(1)

                Catch
                    MessageBox.Show("Greska pri snimanju datoteke!", "Greska!")

                Finally
                    Me.txtMasa.Enabled = True
                    Me.txtKrutost.Enabled = True
                    Me.txtPrigusenje.Enabled = True
                    Me.txtPocetnoPomeranje.Enabled = True
                    Me.txtPocetnaBrzina.Enabled = True
                    Me.txtFo.Enabled = True
                    Me.txtOmegaSile.Enabled = True
                    Me.txtUkupnoVreme.Enabled = True
                    Me.txtInkrementVremena.Enabled = True
                    FileClose(1)
                End Try

            Else
                Using grafika As Graphics = Me.pctGrafik.CreateGraphics
                    grafika.Clear(Color.White)
                End Using
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Saves the text last written to txtRezultati rather than a fresh computation, after the same
    ''' input check and field locking as the other file items.
    ''' </summary>
    Private Sub mnuSnimiRezultateProracuna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSnimiRezultateProracuna.Click
        Try

            Me.uzimanjePodatakaIzTextualnihPolja(Ulaz.odgovorTextualnihPolja)

            If Ulaz.odgovorTextualnihPolja = True Then

                Me.txtMasa.Enabled = False
                Me.txtKrutost.Enabled = False
                Me.txtPrigusenje.Enabled = False
                Me.txtPocetnoPomeranje.Enabled = False
                Me.txtPocetnaBrzina.Enabled = False
                Me.txtFo.Enabled = False
                Me.txtOmegaSile.Enabled = False
                Me.txtUkupnoVreme.Enabled = False
                Me.txtInkrementVremena.Enabled = False

                Me.SaveFileDialog1.Filter = "Textualna datoteka (*.txt)|*.txt"
                Me.SaveFileDialog1.FileName = "Rezultati proracuna 01"
                If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Me.SaveFileDialog1.FileName = ""

                Try

                    If Me.SaveFileDialog1.FileName = "" Then
                        Exit Try
                    Else
                        FileOpen(1, Me.SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Default)
                    End If

                    PrintLine(1, Me.txtRezultati.Text)
                    FileClose(1)

                Catch
                    MessageBox.Show("Greska pri snimanju datoteke!", "Greska!")

                Finally
                    Me.txtMasa.Enabled = True
                    Me.txtKrutost.Enabled = True
                    Me.txtPrigusenje.Enabled = True
                    Me.txtPocetnoPomeranje.Enabled = True
                    Me.txtPocetnaBrzina.Enabled = True
                    Me.txtFo.Enabled = True
                    Me.txtOmegaSile.Enabled = True
                    Me.txtUkupnoVreme.Enabled = True
                    Me.txtInkrementVremena.Enabled = True
                    FileClose(1)
                End Try

            Else
                Using grafika As Graphics = Me.pctGrafik.CreateGraphics
                    grafika.Clear(Color.White)
                End Using
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Saves the bitmap that proracun last drew, which is also what enables this menu item.
    ''' </summary>
    Private Sub mnuSnimiGrafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSnimiGrafik.Click
        Try

            Me.uzimanjePodatakaIzTextualnihPolja(Ulaz.odgovorTextualnihPolja)

            If Ulaz.odgovorTextualnihPolja = True Then

                Me.txtMasa.Enabled = False
                Me.txtKrutost.Enabled = False
                Me.txtPrigusenje.Enabled = False
                Me.txtPocetnoPomeranje.Enabled = False
                Me.txtPocetnaBrzina.Enabled = False
                Me.txtFo.Enabled = False
                Me.txtOmegaSile.Enabled = False
                Me.txtUkupnoVreme.Enabled = False
                Me.txtInkrementVremena.Enabled = False

                Me.SaveFileDialog1.Filter = "JPG (*.jpg)|*.jpg | JPEG (*.jpeg)|*.jpeg"
                Me.SaveFileDialog1.FileName = "Grafik 01"
                If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Me.SaveFileDialog1.FileName = ""

                Try

                    If Me.SaveFileDialog1.FileName = "" Then
                        Exit Try
                    Else
                        ' The image is written in JPEG format whichever filter entry is chosen. If
                        ' no image is present, the call throws and the Catch reports a save error.
                        Me.pctGrafik.Image.Save(Me.SaveFileDialog1.FileName, Imaging.ImageFormat.Jpeg)
                    End If

                Catch
                    MessageBox.Show("Greska pri snimanju datoteke!", "Greska!")

                Finally
                    Me.txtMasa.Enabled = True
                    Me.txtKrutost.Enabled = True
                    Me.txtPrigusenje.Enabled = True
                    Me.txtPocetnoPomeranje.Enabled = True
                    Me.txtPocetnaBrzina.Enabled = True
                    Me.txtFo.Enabled = True
                    Me.txtOmegaSile.Enabled = True
                    Me.txtUkupnoVreme.Enabled = True
                    Me.txtInkrementVremena.Enabled = True
                End Try

            Else
                Using grafika As Graphics = Me.pctGrafik.CreateGraphics
                    grafika.Clear(Color.White)
                End Using
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' End stops the process at once, so the Closing handler below does not ask the question a
    ''' second time.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        If MessageBox.Show("izlaz iz programa?", "Izlaz?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            End
        End If
    End Sub

    Private Sub Pocetna_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Answering No cancels the close, which covers the title-bar close button and any other
        ' route that raises Closing.
        If MessageBox.Show("izlaz iz programa?", "Izlaz?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
End Class
