' The forms share the Baza folder of the test output, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job of the main window, run through its buttons and boxes the way a user runs it, over the
''' shipped Baza files. Tests that change Rejestr.xml put the shipped empty register back.
''' </summary>
Public Class FrmKalKomTests

    ''' <summary>
    ''' Baza beside the assembly that holds FrmKalKom, which is the test output folder. The tests
    ''' read, change and restore files here.
    ''' </summary>
    Private Shared ReadOnly sBaza As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(FrmKalKom).Assembly.Location), "Baza")
    Private Shared ReadOnly sRejestr As String = IO.Path.Combine(sBaza, "Rejestr.xml")

    ''' <summary>
    ''' Creates and shows the main window as Sub Main does, so that Load runs.
    ''' </summary>
    Private Shared Function Uruchom() As FrmKalKom
        ' Show rather than ShowDialog returns at once, with Load already run. The form stays open
        ' until the caller's Using disposes it.
        Dim frm As New FrmKalKom
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Brings the button's tab to the front, as the user does, and clicks it.
    ''' </summary>
    Private Shared Sub Kliknij(ByVal frm As FrmKalKom, ByVal oPrzycisk As Button)
        ' PerformClick does nothing for a button that cannot be selected, and a button on a tab
        ' page that is not shown is not visible. Selecting its tab first makes the click take
        ' effect.
        If TypeOf oPrzycisk.Parent Is TabPage Then frm.tbcKalKom.SelectedTab = oPrzycisk.Parent
        oPrzycisk.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the Kalkulator tab and clicks Oblicz.
    ''' </summary>
    Private Shared Sub Oblicz(ByVal frm As FrmKalKom, ByVal sKwota As String, ByVal sWplata As String, ByVal dPrzypis As Date, ByVal dWplyw As Date)
        ' Text is set directly, so the KeyPress filter on the amount boxes does not run here. Any
        ' time part of the dates is passed through unchanged.
        frm.tbxKwotaPrzypisu.Text = sKwota
        frm.tbxWplata.Text = sWplata
        frm.dtpDataPrzypisu.Value = dPrzypis
        frm.dtpDataWplywu.Value = dWplyw
        Kliknij(frm, frm.btnOblicz)
    End Sub

    ''' <summary>
    ''' Clicks a button that opens a dialog, hands the open dialog to oSprawdz and then clicks its OK.
    ''' </summary>
    Private Shared Sub OtworzDialog(ByVal frm As FrmKalKom, ByVal oPrzycisk As Button, ByVal oSprawdz As Action(Of Form))
        ' A Windows Forms Timer ticks through the UI thread's message loop. The dialog's
        ' ShowDialog runs its own loop inside the Click handler, so ticks still fire while Kliknij
        ' is blocked below.
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForma As Form In Application.OpenForms
                                        ' The dialog is the one open form other than the main
                                        ' window that was shown modally.
                                        If oForma IsNot frm AndAlso oForma.Modal Then
                                            ' Stopped first, so no later tick handles the same
                                            ' dialog again while oSprawdz runs or after it closes.
                                            oTimer.Stop()
                                            oSprawdz(oForma)
                                            ' The dialog needs a control named btnOK directly in
                                            ' its Controls. Kliknij below returns only once the
                                            ' dialog closes, so this click is what lets the test
                                            ' go on.
                                            DirectCast(oForma.Controls("btnOK"), Button).PerformClick()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        ' Blocks while the dialog is open. If the button opens no modal form, the timer just keeps
        ' ticking until Dispose.
        Kliknij(frm, oPrzycisk)
        ' Disposing stops the timer in case no dialog was ever found.
        oTimer.Dispose()
    End Sub

    <Fact>
    Public Sub Start_PokazujeParametryDateBazyOdsetekIPrzypisSprzedMiesiaca()
        Using frm As FrmKalKom = Uruchom()
            ' These values come from the shipped Parametry.xml and Odsetki.xml, shown with comma
            ' decimals.
            Assert.Equal("P01", frm.tbxIdentyfikatorPoborcy.Text)
            Assert.Equal("0,05", frm.tbxZaPobranieStawka.Text)
            Assert.Equal("8,80", frm.tbxZaPobranieMinimalnaKwota.Text)
            Assert.Equal("0,01", frm.tbxOplataManipulacyjnaStawka.Text)
            Assert.Equal("1,10", frm.tbxOplataManipulacyjnaMinimalnaKwota.Text)
            Assert.Equal("8,80", frm.tbxKosztyUpomnienia.Text)
            Assert.Equal("2026-01-01", frm.tbxDataBazyOdsetki.Text)
            ' Compared by date only, because Value also carries a time of day.
            Assert.Equal(Today.AddMonths(-1), frm.dtpDataPrzypisu.Value.Date)
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_LiczyOdsetkiIKosztyIPokazujeZakladkeKoszty()
        Using frm As FrmKalKom = Uruchom()
            frm.tbxInneWydatkiKalkulator.Text = "5,00"
            ' Two reminders at 8,80 each give the 17,60 checked below.
            frm.dudIloscUpomnienien.Text = "2"
            ' 14 days at 0,0274 and 47 days at 0,0315: 1,8641 % of 1000,00.
            Oblicz(frm, "1000", "1000,00", #11/15/2025#, #1/15/2026#)
            ' 1000 × 1,8641 % = 18,641, and the interest is shown to the nearest 0,10. The other
            ' interest tests agree: 8,22 gives 8,20, 196,657 gives 196,70, 13,359 gives 13,40 and
            ' 6,57 gives 6,60.
            Assert.Equal("18,60", frm.tbxKwotaOdsetek.Text)
            ' 5 % of the amount plus interest: 1018,60 × 0,05 = 50,93.
            Assert.Equal("50,93", frm.tbxZaPobranie.Text)
            Assert.Equal("17,60", frm.tbxKosztyUpomnien.Text)
            ' 50,93 + 17,60. The interest is not part of this total.
            Assert.Equal("68,53", frm.tbxRazemNaleznosc.Text)
            ' 1018,60 × 0,01 = 10,186, which shows as 10,19.
            Assert.Equal("10,19", frm.tbxOplataManipulacyjna.Text)
            Assert.Equal("5,00", frm.tbxInneWydatkiKoszty.Text)
            ' 50,93 + 10,19 + 5,00, with no reminder costs included.
            Assert.Equal("66,12", frm.tbxRazemKosztEgzekucyjne.Text)
            ' Oblicz moves the window to the second tab, Koszty.
            Assert.Equal(1, frm.tbcKalKom.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_OdsetkiWJednymIWKilkuOkresachStawek()
        Using frm As FrmKalKom = Uruchom()
            ' 30 days at 0,0274.
            Oblicz(frm, "1000", "1000,00", #2/1/2026#, #3/3/2026#)
            Assert.Equal("8,20", frm.tbxKwotaOdsetek.Text)
            ' 214 days at 0,0342, 365 at 0,0315 and 31 at 0,0274.
            Oblicz(frm, "1000", "1000,00", #6/1/2024#, #2/1/2026#)
            Assert.Equal("196,70", frm.tbxKwotaOdsetek.Text)
            ' Before the first rate in the file (2020-01-01) the first rate runs on: 61 and 30 days
            ' at 0,0219, from a przypis and from a wpływ before it.
            Oblicz(frm, "1000", "1000,00", #12/1/2019#, #1/31/2020#)
            Assert.Equal("13,40", frm.tbxKwotaOdsetek.Text)
            Oblicz(frm, "1000", "1000,00", #6/1/2019#, #7/1/2019#)
            Assert.Equal("6,60", frm.tbxKwotaOdsetek.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_MinimalneKwotyZastepujaMniejszeOplaty()
        Using frm As FrmKalKom = Uruchom()
            ' 100,80 × 0,05 = 5,04 and 100,80 × 0,01 = 1,01 fall below 8,80 and 1,10.
            Oblicz(frm, "100", "100,00", #2/1/2026#, #3/3/2026#)
            ' With no reminders, the total due equals the minimum fee alone.
            Assert.Equal("8,80", frm.tbxZaPobranie.Text)
            Assert.Equal("8,80", frm.tbxRazemNaleznosc.Text)
            Assert.Equal("1,10", frm.tbxOplataManipulacyjna.Text)
            ' 8,80 + 1,10.
            Assert.Equal("9,90", frm.tbxRazemKosztEgzekucyjne.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_BezOplatyManipulacyjnejGdyPoleOdznaczone()
        Using frm As FrmKalKom = Uruchom()
            frm.cbxOplataManipulacyjna.Checked = False
            Oblicz(frm, "1000", "1000,00", #2/1/2026#, #3/3/2026#)
            Assert.Equal("0,00", frm.tbxOplataManipulacyjna.Text)
            ' 1008,20 × 0,05 = 50,41, with no handling fee and no other expenses.
            Assert.Equal("50,41", frm.tbxRazemKosztEgzekucyjne.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_WplataCzesciowaZmniejszaOdsetki()
        Using frm As FrmKalKom = Uruchom()
            ' 8,20 of interest on the whole amount, times 400 / 1000.
            Oblicz(frm, "1000", "400,00", #2/1/2026#, #3/3/2026#)
            Assert.Equal("3,28", frm.tbxKwotaOdsetek.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Wyczysc_ZerujePolaIZaznaczaOplate()
        Using frm As FrmKalKom = Uruchom()
            ' Unchecked first, so the test can show that Wyczyść checks it again.
            frm.cbxOplataManipulacyjna.Checked = False
            Oblicz(frm, "1000", "1000,00", #2/1/2026#, #3/3/2026#)
            frm.tbxNrTytuluWykonawczego.Text = "15"
            Kliknij(frm, frm.btnWyczysc)
            ' Both input and result boxes go back to "0,00", while the title number goes back to
            ' empty.
            For Each oPole As TextBox In {frm.tbxKwotaPrzypisu, frm.tbxWplata, frm.tbxKwotaOdsetek, frm.tbxZaPobranie, frm.tbxRazemNaleznosc, frm.tbxRazemKosztEgzekucyjne}
                Assert.Equal("0,00", oPole.Text)
            Next
            Assert.Equal("", frm.tbxNrTytuluWykonawczego.Text)
            Assert.True(frm.cbxOplataManipulacyjna.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub PolaKwot_PrzepuszczajaCyfryKlawiszeSterujaceIJedenPrzecinekAPustePoleToZero()
        Using frm As FrmKalKom = Uruchom()
            ' OnKeyPress is protected, so it is called by reflection to raise the box's KeyPress
            ' handlers as typing would. Handled = True means the character was rejected.
            Dim oOnKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim Odrzucony = Function(sTekst As String, cZnak As Char) As Boolean
                                frm.tbxKwotaPrzypisu.Text = sTekst
                                Dim e As New KeyPressEventArgs(cZnak)
                                oOnKeyPress.Invoke(frm.tbxKwotaPrzypisu, New Object() {e})
                                Return e.Handled
                            End Function
            Assert.False(Odrzucony("12", "7"c))
            Assert.False(Odrzucony("12", ControlChars.Back))
            Assert.False(Odrzucony("12", ","c))
            Assert.True(Odrzucony("12", "."c))
            Assert.True(Odrzucony("12", "a"c))
            ' A second comma is rejected when the text already has one. A dot is rejected even as
            ' the first separator.
            Assert.True(Odrzucony("12,5", ","c))
            ' OnValidated raises Validated, where an emptied amount box is filled with "0,00". All
            ' three boxes are checked.
            Dim oOnValidated As Reflection.MethodInfo = GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each oPole As TextBox In {frm.tbxKwotaPrzypisu, frm.tbxWplata, frm.tbxInneWydatkiKalkulator}
                oPole.Text = ""
                oOnValidated.Invoke(oPole, New Object() {EventArgs.Empty})
                Assert.Equal("0,00", oPole.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NrTytulu_WlaczaZapisTylkoGdyNiePusty()
        Using frm As FrmKalKom = Uruchom()
            ' The button follows the title box as its Text changes, with no click needed.
            Assert.False(frm.btnZapiszObliczenia.Enabled)
            frm.tbxNrTytuluWykonawczego.Text = "15"
            Assert.True(frm.btnZapiszObliczenia.Enabled)
            frm.tbxNrTytuluWykonawczego.Text = ""
            Assert.False(frm.btnZapiszObliczenia.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ZapiszObliczenia_SkladaRaportIWlaczaZapisIWyslanie()
        Using frm As FrmKalKom = Uruchom()
            ' Przypis later in its day than wpływ: the days are still counted by date alone.
            Oblicz(frm, "1000", "1000,00", #11/15/2025 6:00:00 PM#, #1/15/2026 9:00:00 AM#)
            frm.tbxNrTytuluWykonawczego.Text = "15"
            frm.dudGrupa.Text = "B"
            ' The numbers in the report come from the Oblicz above, so Oblicz must run before this
            ' click.
            Kliknij(frm, frm.btnZapiszObliczenia)
            Dim sRaport As String = frm.tbxOpis.Text
            ' RAZEM here is 50,93 + 10,19 + 0,00. Reminders count 0,00 because none were set in
            ' this test.
            For Each sWiersz As String In {"Nr tytułu: 15", "Grupa: B", "Data wpływu: 15.01.2026", "Data przypisu: 15.11.2025", "Odsetki: 18,60 zł.", "Upomnienia: 0,00 zł.", "RAZEM należno: 50,93 zł.", "Wpłata: 1000,00 zł.", "RAZEM: 61,12 zł.", "Za pobranie: 50,93 zł.", "Opłata manipu: 10,19 zł.", "Inne wydatki: 0,00 zł.", "Dni zwłoki: 62", "Średni %: 0,030000"}
                Assert.Contains(sWiersz, sRaport)
            Next
            ' Saving the calculation moves to the third tab, where the report can then be saved or
            ' sent.
            Assert.Equal(2, frm.tbcKalKom.SelectedIndex)
            Assert.True(frm.btnZapiszOpis.Enabled)
            Assert.True(frm.btnWyslijOpis.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Computes, builds the report and saves it in the register, as the user does for each title.
    ''' </summary>
    Private Shared Sub ZapiszWRejestrze(ByVal frm As FrmKalKom, ByVal sNr As String, ByVal sKwota As String)
        ' The payment equals the whole amount, over the same 30 days as the other tests (0,822 %).
        Oblicz(frm, sKwota, sKwota, #2/1/2026#, #3/3/2026#)
        frm.tbxNrTytuluWykonawczego.Text = sNr
        Kliknij(frm, frm.btnZapiszObliczenia)
        Kliknij(frm, frm.btnZapiszOpis)
    End Sub

    Private Shared Function CzytajRejestr() As DataTable
        Dim oDataSet As New DataSet
        oDataSet.ReadXml(sRejestr, XmlReadMode.ReadSchema)
        Return oDataSet.Tables("dtRejestr")
    End Function

    <Fact>
    Public Sub ZapiszOpis_TworzyRejestrPoprawiaTenSamNumerIDodajeInny()
        ' The shipped empty register is kept as text and written back in Finally. Deleting the
        ' file tests that the first save creates it.
        Dim sPustyRejestr As String = IO.File.ReadAllText(sRejestr)
        Dim sParametry As String = IO.Path.Combine(sBaza, "Parametry.xml")
        Dim sUstawienia As String = IO.File.ReadAllText(sParametry)
        IO.File.Delete(sRejestr)
        ' Set before Uruchom, because Parametry reads KodGUS only when it is built.
        IO.File.WriteAllText(sParametry, sUstawienia.Replace("<KodGUS>0000</KodGUS>", "<KodGUS>1436</KodGUS>"))
        Try
            Using frm As FrmKalKom = Uruchom()
                ZapiszWRejestrze(frm, "20", "1000")
                Assert.Equal(1, CzytajRejestr().Rows.Count)
                ' Saving the same number again replaces its row instead of adding one.
                ZapiszWRejestrze(frm, "20", "2000")
                Dim oRejestr As DataTable = CzytajRejestr()
                Assert.Equal(1, oRejestr.Rows.Count)
                Assert.Equal(2000D, CDec(oRejestr.Rows(0).Item("KwotaPrzypisu")))
                ' 2000 × 0,822 % = 16,44, which shows as 16,40.
                Assert.Equal(16.4D, CDec(oRejestr.Rows(0).Item("KwotaOdsetek")))
                Assert.Equal("P01", oRejestr.Rows(0).Item("IdentyfikatorPoborcy"))
                ' A different number adds a second row.
                ZapiszWRejestrze(frm, "15", "1000")
                oRejestr = CzytajRejestr()
                Assert.Equal(2, oRejestr.Rows.Count)
                ' The office code comes from the settings, in the corrected row and in the new one.
                For Each oWiersz As DataRow In oRejestr.Rows
                    Assert.Equal("1436", oWiersz.Item("KodGUS"))
                Next
            End Using
        Finally
            ' Restored even on failure, because the other tests read the same files.
            IO.File.WriteAllText(sRejestr, sPustyRejestr)
            IO.File.WriteAllText(sParametry, sUstawienia)
        End Try
    End Sub

    <Fact>
    Public Sub Rejestr_PustyNaStarciePotemTytulyWedlugNumeruWDziesieciuKolumnach()
        Dim sPustyRejestr As String = IO.File.ReadAllText(sRejestr)
        Try
            Using frm As FrmKalKom = Uruchom()
                Dim oWidok As DataView = Nothing
                Dim iKolumny As Integer
                ' While the dialog is open, the lambda keeps the grid's DataSource as a DataView
                ' and counts the columns styled for dtRejestr.
                Dim Pokaz = Sub() OtworzDialog(frm, frm.btnRejestrTytulow, Sub(oDialog)
                                                                               Dim oSiatka As DataGrid = DirectCast(oDialog, frmRejestTytulow).dgdRejestrTytulow
                                                                               oWidok = oSiatka.DataSource
                                                                               iKolumny = oSiatka.TableStyles("dtRejestr").GridColumnStyles.Count
                                                                           End Sub)
                ' The shipped register opens empty before anything is saved.
                Pokaz()
                Assert.Equal(0, oWidok.Count)
                ZapiszWRejestrze(frm, "20", "2000")
                ZapiszWRejestrze(frm, "15", "1000")
                Pokaz()
                Assert.Equal(10, iKolumny)
                ' The view is ordered by number: 15 comes first although 20 was saved first.
                Assert.Equal(15, CInt(oWidok(0).Item("NrTytuluWykonawczego")))
                Assert.Equal(20, CInt(oWidok(1).Item("NrTytuluWykonawczego")))
            End Using
        Finally
            IO.File.WriteAllText(sRejestr, sPustyRejestr)
        End Try
    End Sub

    <Fact>
    Public Sub WyczyscOpis_OprozniaRaport()
        Using frm As FrmKalKom = Uruchom()
            frm.tbxOpis.Text = "Raport"
            Kliknij(frm, frm.btnWyczyscOpis)
            Assert.Equal("", frm.tbxOpis.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ZapiszParametry_NowyStartPokazujeZapisaneWartosci()
        Dim sParametry As String = IO.Path.Combine(sBaza, "Parametry.xml")
        ' The settings file is backed up to a temporary file and copied back in Finally.
        Dim sKopia As String = IO.Path.GetTempFileName()
        IO.File.Copy(sParametry, sKopia, True)
        Try
            Using frm As FrmKalKom = Uruchom()
                frm.tbxIdentyfikatorPoborcy.Text = "P09"
                frm.tbxZaPobranieStawka.Text = "0,07"
                frm.tbxZaPobranieMinimalnaKwota.Text = "9,50"
                frm.tbxOplataManipulacyjnaStawka.Text = "0,02"
                frm.tbxOplataManipulacyjnaMinimalnaKwota.Text = "2,00"
                frm.tbxKosztyUpomnienia.Text = "11,60"
                Kliknij(frm, frm.btnZapiszParametry)
            End Using
            ' A second window is a fresh start that reads Parametry.xml again, so its boxes show
            ' only what btnZapiszParametry wrote.
            Using frm As FrmKalKom = Uruchom()
                Assert.Equal("P09", frm.tbxIdentyfikatorPoborcy.Text)
                Assert.Equal("0,07", frm.tbxZaPobranieStawka.Text)
                Assert.Equal("9,50", frm.tbxZaPobranieMinimalnaKwota.Text)
                Assert.Equal("0,02", frm.tbxOplataManipulacyjnaStawka.Text)
                Assert.Equal("2,00", frm.tbxOplataManipulacyjnaMinimalnaKwota.Text)
                Assert.Equal("11,60", frm.tbxKosztyUpomnienia.Text)
            End Using
        Finally
            IO.File.Copy(sKopia, sParametry, True)
            IO.File.Delete(sKopia)
        End Try
    End Sub

    <Fact>
    Public Sub Historia_PokazujeTabeleOdsetekIWylaczaZapisIWyslanie()
        Using frm As FrmKalKom = Uruchom()
            Oblicz(frm, "1000", "1000,00", #2/1/2026#, #3/3/2026#)
            frm.tbxNrTytuluWykonawczego.Text = "15"
            Kliknij(frm, frm.btnZapiszObliczenia)
            Kliknij(frm, frm.btnPokazHistorieOdsetek)
            Dim sHistoria As String = frm.tbxOpis.Text
            ' The history runs from [Początek] to [Koniec], with the oldest rate first and the
            ' newest last.
            Assert.True(sHistoria.IndexOf("[Początek]") < sHistoria.IndexOf("2020-01-01 | 0,0219"))
            Assert.True(sHistoria.IndexOf("2026-01-01 | 0,0274") < sHistoria.IndexOf("[Koniec]"))
            Assert.Equal(2, frm.tbcKalKom.SelectedIndex)
            ' Unlike the report, the interest history cannot be saved or sent.
            Assert.False(frm.btnZapiszOpis.Enabled)
            Assert.False(frm.btnWyslijOpis.Enabled)
        End Using
        ' One object read twice from a file whose rows are not named Odsetki; the program's folder
        ' is searched before Baza.
        Dim sInnyPlik As String = IO.Path.Combine(IO.Path.GetDirectoryName(sBaza), "Odsetki.xml")
        ' "Odsetki>" matches both the opening and the closing tags, so every row element is
        ' renamed.
        IO.File.WriteAllText(sInnyPlik, IO.File.ReadAllText(IO.Path.Combine(sBaza, "Odsetki.xml")).Replace("Odsetki>", "Stawka>"))
        Try
            Dim oOdsetki As New OdsetkiSkarbowe
            ' A single OdsetkiSkarbowe answers both calls, checking that a second read gives the
            ' same rates.
            Assert.Equal("2026-01-01", oOdsetki.OstatniaAktualizacji())
            Assert.Contains("2026-01-01 | 0,0274", oOdsetki.HistoriaZmianOdsetek())
        Finally
            IO.File.Delete(sInnyPlik)
        End Try
    End Sub

    <Fact>
    Public Sub OProgramie_OtwieraLicencjeZJejTekstem()
        Using frm As FrmKalKom = Uruchom()
            Dim sLicencja As String = ""
            OtworzDialog(frm, frm.btnOProgramie, Sub(oDialog) sLicencja = DirectCast(oDialog, frmLicencja).tbxCopy.Text)
            Assert.Contains("Wersja testowa", sLicencja)
            ' After OK, no licence window is left open.
            Assert.Empty(Application.OpenForms.OfType(Of frmLicencja)())
        End Using
    End Sub

End Class
