' Calculates enforcement interest and costs for one title and keeps a register of saved results.
' On load the form finds its own folder, fills the rate fields from Parametry and resets the
' inputs. btnOblicz_Click gets interest from OdsetkiSkarbowe, derives each fee from the rate
' fields, writes every result into read-only text boxes, and stores the delay days and the average
' percent in form fields. btnZapiszObliczenia_Click turns those boxes and fields into a text
' report, and btnZapiszOpis_Click adds or updates a row keyed by title number in an XML DataSet
' under sPath. Option Compare Text makes every string "=" here case-insensitive.
Option Compare Text

Public Class FrmKalKom

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set once in FrmKalKom_Load and then passed to Parametry and frmRejestTytulow and used to
    ''' build the register file path, so the Load fix-up must run before any of them.
    ''' </summary>
    Dim sPath As String     'Przechowuje ścieżkę do programu
    ''' <summary>
    ''' Inclusive day count from the last calculation, forced to at least 1 there; it stays 0 until
    ''' btnOblicz_Click runs, and the report prints whatever is left from the last run.
    ''' </summary>
    Dim iDniZwloki As Integer = 0
    ''' <summary>
    ''' Interest as a percent of the assessed amount per delay day, rounded to 6 places; it is only
    ''' set by a successful calculation.
    ''' </summary>
    Dim dSredniProcentOdsetek As Decimal = 0
    ''' <summary>
    ''' Replaced by the value from Parametry in KonfigurujStale and written into each register row;
    ''' no control shows it.
    ''' </summary>
    Dim sKodGUS As String = "0000"

    ''' <summary>
    ''' Hands KalKom.FrmKalKom to Application.Run, which returns when that form closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(KalKom.FrmKalKom)
    End Sub

    Private Sub FrmKalKom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CodeBase holds the assembly location as a URI-style string, so the directory taken from
        ' it still starts with the file scheme.
        sPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)

        ' When sSystem equals "M" (in either case, under Option Compare Text) the path is left as
        ' GetDirectoryName returned it.
        If Globalne.sSystem = "M" Then

        Else
            ' Strips the file scheme ("file:\" on Windows, "file:" under Mono) so the path can be
            ' used with File and DataSet calls.
            sPath = sPath.Replace("file:\", "").Replace("file:", "")
        End If

        ' Must follow the path fix-up because Parametry is built from sPath.
        KonfigurujStale()
        ' Calls the clear handler directly to put formatted zeros into every input; that handler
        ' ignores both of its arguments.
        Me.btnWyczysc_Click(Nothing, Nothing)
        ' Sets the default assessment date one month back, so a first calculation with today's
        ' receipt date covers about a month of delay.
        Me.dtpDataPrzypisu.Value = Now.AddMonths(-1)
        Dim oOdsetkiSkarbowe As New OdsetkiSkarbowe
        ' A short-lived OdsetkiSkarbowe instance supplies only the last-update text for display.
        Me.tbxDataBazyOdsetki.Text = oOdsetkiSkarbowe.OstatniaAktualizacji
        oOdsetkiSkarbowe = Nothing

    End Sub

    ''' <summary>
    ''' One filter for all numeric boxes, the title number included: digits and control keys such as
    ''' Backspace pass, and a comma passes only while the box has none yet. Everything else,
    ''' including ".", is dropped. Text that code assigns is not checked here.
    ''' </summary>
    Private Sub tbxOplataManipulacyjnaMinimalnaKwota_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxZaPobranieStawka.KeyPress, tbxOplataManipulacyjnaMinimalnaKwota.KeyPress, tbxOplataManipulacyjnaStawka.KeyPress, tbxZaPobranieMinimalnaKwota.KeyPress, tbxKosztyUpomnienia.KeyPress, tbxInneWydatkiKalkulator.KeyPress, tbxNrTytuluWykonawczego.KeyPress, tbxWplata.KeyPress, tbxKwotaPrzypisu.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            'Moge nacisnąć przycisk
        Else
            ' The test looks at the whole current text, so "12,5" rejects a second comma even if
            ' the existing one is selected for overtyping.
            If e.KeyChar = "," And DirectCast(sender, System.Windows.Forms.TextBox).Text.IndexOf(",") = -1 Then
                'Sprawdzam czy naciśnięty został przecinek no i czy jest jeszcze miejsce
            Else
                ' Setting Handled discards the key, so the box never receives it.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form closes only on OK; Cancel leaves every field as it was.
    ''' </summary>
    Private Sub btnZakoncz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZakoncz.Click
        If MessageBox.Show("Czy chcesz wyjść z programu?", _
                           "Komiunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = vbOK Then
            Me.Close()
        Else
            'Operacja anulowana i wracam
        End If
    End Sub

    ''' <summary>
    ''' The rates and minimum amounts are shown with "##0.00", and btnOblicz_Click reads them back
    ''' from these boxes, so only two decimals of each rate take effect; for example, 0.123 is shown
    ''' as 0,12 and then used as 0,12.
    ''' </summary>
    Private Sub KonfigurujStale()
        Dim oParametry As New Parametry(sPath)
        tbxIdentyfikatorPoborcy.Text = oParametry.IdentyfikatorPoborcy
        tbxZaPobranieStawka.Text = Format(oParametry.ZaPobranieStawka, "##0.00")
        tbxZaPobranieMinimalnaKwota.Text = Format(oParametry.ZaPobranieMinimalnaKwota, "##0.00")
        tbxOplataManipulacyjnaStawka.Text = Format(oParametry.OplataManipulacyjnaStawka, "##0.00")
        tbxOplataManipulacyjnaMinimalnaKwota.Text = Format(oParametry.OplataManipulacyjnaMinimalnaKwota, "##0.00")
        Me.tbxKosztyUpomnienia.Text = Format(oParametry.KosztyUpomnienia, "##0.00")
        ' The code is kept only in the field, for btnZapiszOpis_Click.
        sKodGUS = oParametry.KodGUS
    End Sub

    Private Sub btnOblicz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOblicz.Click
        ' Empty inputs become "0" so the CDec/CInt calls below don't fail on blank text.
        If Me.tbxKwotaPrzypisu.Text = "" Then
            Me.tbxKwotaPrzypisu.Text = "0"
        End If
        If Me.tbxInneWydatkiKalkulator.Text = "" Then Me.tbxInneWydatkiKalkulator.Text = "0"
        If Me.dudIloscUpomnienien.Text = "" Then Me.dudIloscUpomnienien.Text = "0"

        ' Turns a decimal point into the comma that the KeyPress filter allows, e.g. "100.50"
        ' becomes "100,50" before CDec parses it.
        Me.tbxKwotaPrzypisu.Text = Me.tbxKwotaPrzypisu.Text.Replace(".", ",")
        ' Zero or negative amounts go to the clear prompt; this check also keeps the later
        ' divisions by dKwotaPrzypisu away from zero.
        If CDec(Me.tbxKwotaPrzypisu.Text) > 0 Then
            Dim dInneWydatki, dKosztyUpomnienia, dKosztEgzekucyjne, dKwotaPrzypisu, dKwotaOdsetek, dProcentOdsetek, dZaPobranie As Decimal
            Dim oOdsetkiSkarbowe As OdsetkiSkarbowe
            Try

                oOdsetkiSkarbowe = New OdsetkiSkarbowe
                ' The dates are handed over as short date strings, so their time of day is
                ' dropped.
                oOdsetkiSkarbowe.DataWplaty = dtpDataWplywu.Value.ToShortDateString 'To jest data wpływu na konto
                oOdsetkiSkarbowe.DataPrzypisu = dtpDataPrzypisu.Value.ToShortDateString 'Tutaj jest data szarpnięcia
                dKwotaPrzypisu = CDec(tbxKwotaPrzypisu.Text)
                ' The amount is shown with digit grouping; the payment check and the register save
                ' later read this formatted text back with CDec.
                tbxKwotaPrzypisu.Text = Format(dKwotaPrzypisu, "##,###,##0.00")
                oOdsetkiSkarbowe.KwotaPrzypisu = dKwotaPrzypisu
                ' WyliczOdsetki runs only after both dates and the amount are set; KwotaOdsetek is
                ' read after it.
                oOdsetkiSkarbowe.WyliczOdsetki()

                'Tu przypisuję wartość odsetek i obliczam je w proc. wpłaty od przypisu
                dKwotaOdsetek = oOdsetkiSkarbowe.KwotaOdsetek

                'Sprawdzam czy podałą kwto wpłaty zaokrąglam i obliczam wpłątę
                If CDec(tbxKwotaPrzypisu.Text) <> CDec(tbxWplata.Text) Then
                    'Sprawdzam czy kwota wpłaty nie jest taka sama co przypisu
                    dKwotaOdsetek = dKwotaOdsetek * (CDec(tbxWplata.Text) / dKwotaPrzypisu)

                End If

                ' When the payment differs from the assessed amount, the interest has just been
                ' scaled by payment/amount, and only then rounded: amount 1000, interest 50,
                ' payment 400 gives 50 × 0.4 = 20,00.
                dKwotaOdsetek = Math.Round(dKwotaOdsetek, 2)
                tbxKwotaOdsetek.Text = Format(dKwotaOdsetek, "##,###,##0.00")

                'Pozbywam się obiektu
                oOdsetkiSkarbowe = Nothing


                ' Uses .Date on both pickers and adds 1, so both end days count: assessed 1 March
                ' and received 10 March gives 9 + 1 = 10 days.
                iDniZwloki = DateDiff(DateInterval.Day, dtpDataPrzypisu.Value.Date, dtpDataWplywu.Value.Date) + 1

                ' A receipt on the assessment day already gives 1. Only a receipt before the
                ' assessment date reaches the Else branch.
                If iDniZwloki > 0 Then
                    'Mam dni zwłoki
                Else
                    MessageBox.Show("Data wpłaty jest wcześniejsza od daty przepisu.", "Błąd")
                    ' Forcing 1 keeps the division below from dividing by zero or a negative
                    ' count.
                    iDniZwloki = 1
                End If

                ' Continuing the example: 20 × 100 / 1000 = 2 percent, and 2 / 10 days gives
                ' 0,200000 per day.
                dProcentOdsetek = dKwotaOdsetek * 100 / dKwotaPrzypisu
                dSredniProcentOdsetek = Math.Round(dProcentOdsetek / iDniZwloki, 6)

                ' The rate is used as a plain multiplier on amount plus interest: (1000 + 20) ×
                ' 0,05 = 51,00.
                dZaPobranie = Math.Round((dKwotaPrzypisu + dKwotaOdsetek) * CDec(Me.tbxZaPobranieStawka.Text), 2)

                ' If the computed fee is below the minimum amount, the minimum is shown instead,
                ' and later steps read the shown value.
                If dZaPobranie < CDec(Me.tbxZaPobranieMinimalnaKwota.Text) Then
                    Me.tbxZaPobranie.Text = Format(CDec(Me.tbxZaPobranieMinimalnaKwota.Text), "##,###,##0.00")
                Else
                    Me.tbxZaPobranie.Text = Format(dZaPobranie, "##,###,##0.00")
                End If

                ' Reminder count times the per-reminder cost, e.g. 2 × 11,60 = 23,20; CInt needs
                ' the up-down text to be a whole number.
                dKosztyUpomnienia = CInt(Me.dudIloscUpomnienien.Text) * CDec(Me.tbxKosztyUpomnienia.Text)
                tbxKosztyUpomnien.Text = Format(dKosztyUpomnienia, "##,###,##0.00")
                ' This total adds only the collection fee as shown and the reminder costs; the
                ' assessed amount and interest are not part of it.
                tbxRazemNaleznosc.Text = Format(CDec(Me.tbxZaPobranie.Text) + dKosztyUpomnienia, "##,###,##0.00")
                ' Implicit String-to-Decimal conversion of the shown fee, so it includes any
                ' minimum applied above.
                dKosztEgzekucyjne = Me.tbxZaPobranie.Text

                If Me.cbxOplataManipulacyjna.Checked = True Then                 'Licze opłataę manipulacyjna
                    ' Same pattern as the collection fee: (1000 + 20) × 0,01 = 10,20. The result
                    ' is written to the box unformatted.
                    Me.tbxOplataManipulacyjna.Text = Math.Round((dKwotaPrzypisu + dKwotaOdsetek) * CDec(Me.tbxOplataManipulacyjnaStawka.Text), 2)
                    ' Raises the fee to the minimum amount when the computed fee is lower.
                    If CDec(Me.tbxOplataManipulacyjna.Text) < CDec(Me.tbxOplataManipulacyjnaMinimalnaKwota.Text) Then Me.tbxOplataManipulacyjna.Text = CDec(Me.tbxOplataManipulacyjnaMinimalnaKwota.Text)
                Else
                    ' With the checkbox cleared, the fee is zero and adds nothing to the total
                    ' below.
                    Me.tbxOplataManipulacyjna.Text = Format(0, "##0.00")
                End If

                ' The execution total is the collection fee plus this fee plus other expenses, so
                ' reminders stay out of it: 51,00 + 10,20 + 5,00 = 66,20.
                dKosztEgzekucyjne = dKosztEgzekucyjne + CDec(Me.tbxOplataManipulacyjna.Text) 'Dodaję opłatę manipulacyjna

                dInneWydatki = CDec(Me.tbxInneWydatkiKalkulator.Text)      'Przepisuje inne wydatki
                Me.tbxInneWydatkiKoszty.Text = Format(dInneWydatki, "##,###,##0.00")
                dKosztEgzekucyjne = dKosztEgzekucyjne + dInneWydatki      'Dodaje inne wydatki
                tbxRazemKosztEgzekucyjne.Text = Format(dKosztEgzekucyjne, "##,###,##0.00")

                'Przechodzę do zakładki koszty
                tbcKalKom.SelectedIndex = 1
                ' Focus lands on the title number, and filling that box enables the report button.
                tbxNrTytuluWykonawczego.Focus()
            Catch ex As Exception
                ' Any conversion error in the block shows the full exception text. Boxes already
                ' written before the failure keep their new values.
                MessageBox.Show(ex.ToString(), "Błąd")
            End Try

        Else
            ' On OK the form is cleared; on Cancel the invalid amount stays for editing.
            If MessageBox.Show("Kwota przypisu musi być większa od zera. Czy wyczyścić pola?", _
                            "Błąd", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = vbOK Then
                Me.btnWyczysc_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets inputs and results to formatted zeros. The dates, the group and the parameter boxes
    ''' are not touched. Emptying the title number raises its TextChanged handler, which disables
    ''' the report button.
    ''' </summary>
    Private Sub btnWyczysc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWyczysc.Click
        Me.tbxKwotaPrzypisu.Text = Format(0, "##0.00")
        Me.tbxWplata.Text = Format(0, "##0.00")
        Me.tbxKwotaOdsetek.Text = Format(0, "##0.00")
        Me.tbxInneWydatkiKalkulator.Text = Format(0, "##0.00")
        ' The handling fee is switched on again after every clear.
        Me.cbxOplataManipulacyjna.Checked = True
        Me.dudIloscUpomnienien.Text = "0"
        Me.tbxZaPobranie.Text = Format(0, "##0.00")
        Me.tbxKosztyUpomnien.Text = Format(0, "##0.00")
        Me.tbxRazemNaleznosc.Text = Format(0, "##0.00")
        Me.tbxOplataManipulacyjna.Text = Format(0, "##0.00")
        Me.tbxRazemKosztEgzekucyjne.Text = Format(0, "##0.00")
        Me.tbxNrTytuluWykonawczego.Text = ""
        Me.tbxInneWydatkiKoszty.Text = Format(0, "##0.00")
        Me.tbxOpis.Text = ""    'Czyścimy pole z dodatkowym opisem
        Me.tbxKwotaPrzypisu.Focus()
    End Sub

    ''' <summary>
    ''' Each result box passes focus straight to the title number, so the keyboard can't enter them.
    ''' </summary>
    Private Sub tbxRazemKosztEgzekucyjne_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRazemKosztEgzekucyjne.GotFocus, tbxZaPobranie.GotFocus, tbxRazemNaleznosc.GotFocus, tbxKosztyUpomnien.GotFocus, tbxInneWydatkiKoszty.GotFocus, tbxOplataManipulacyjna.GotFocus
        Me.tbxNrTytuluWykonawczego.Focus()
    End Sub

    ''' <summary>
    ''' Builds the report only from what the boxes show now and from the two fields of the last
    ''' calculation; nothing is recalculated, so inputs edited since then can disagree with the
    ''' results.
    ''' </summary>
    Private Sub btnZapiszObliczenia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZapiszObliczenia.Click
        Dim sDane As String = ""
        'Tutaj przepisuję dane do pola tekstowego.
        sDane = sDane + "    Nr tytułu: " + Me.tbxNrTytuluWykonawczego.Text + ControlChars.NewLine
        sDane = sDane + "        Grupa: " + Me.dudGrupa.Text + ControlChars.NewLine
        ' CDate parses the picker's display text, then prints it as a short date.
        sDane = sDane + "  Data wpływu: " + CDate(Me.dtpDataWplywu.Text).ToShortDateString + ControlChars.NewLine
        sDane = sDane + "Data przypisu: " + CDate(Me.dtpDataPrzypisu.Text).ToShortDateString + ControlChars.NewLine
        sDane = sDane + "        Kwota: " + Me.tbxKwotaPrzypisu.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "      Odsetki: " + Me.tbxKwotaOdsetek.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "   Upomnienia: " + Me.tbxKosztyUpomnien.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "RAZEM należno: " + Me.tbxRazemNaleznosc.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "       Wpłata: " + Me.tbxWplata.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "--Koszt egzekucyjne-------" + ControlChars.NewLine
        sDane = sDane + "        RAZEM: " + Me.tbxRazemKosztEgzekucyjne.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "  Za pobranie: " + Me.tbxZaPobranie.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "Opłata manipu: " + Me.tbxOplataManipulacyjna.Text + " zł." + ControlChars.NewLine
        sDane = sDane + " Inne wydatki: " + Me.tbxInneWydatkiKoszty.Text + " zł." + ControlChars.NewLine
        sDane = sDane + "--Dodatkowe informacje----" + ControlChars.NewLine
        sDane = sDane + "   Dni zwłoki: " + CStr(iDniZwloki) + ControlChars.NewLine
        ' Prints the per-day percent with all six decimals it was rounded to.
        sDane = sDane + "     Średni %: " + Format(dSredniProcentOdsetek, "##0.000000") + ControlChars.NewLine

        Me.tbxOpis.Text = sDane         'Wklejam do pola opisu gotowe dane
        tbcKalKom.SelectedIndex = 2     'Przechodzę do zakładki Raport
        Me.tbxOpis.Focus()              'Ustawiam kursor w polu opisu
        Me.tbxOpis.SelectionStart = 0   'Zaczynam od 0-owej pozycji
        Me.tbxOpis.SelectionLength = 0  'Nic nie zaznaczam
        ' These buttons are enabled here and disabled by the interest-history view, so only a
        ' calculation report can be saved from the report tab.
        Me.btnZapiszOpis.Enabled = True
        Me.btnWyslijOpis.Enabled = True
    End Sub

    Private Sub tbxNrTytuluWykonawczego_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNrTytuluWykonawczego.TextChanged
        If Me.tbxNrTytuluWykonawczego.Text.Length > 0 Then

            ' The button stays enabled only while a title number is present.
            If Me.btnZapiszObliczenia.Enabled = False Then Me.btnZapiszObliczenia.Enabled = True

        Else
            Me.btnZapiszObliczenia.Enabled = False
        End If
    End Sub

    Private Sub btnWyczyscOpis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWyczyscOpis.Click
        Me.tbxOpis.Text = ""
    End Sub

    ''' <summary>
    ''' Adds or replaces the register row for the title number. The whole XML file is loaded, one
    ''' row is changed, and the full file is written back, so each title number keeps one row.
    ''' </summary>
    Private Sub btnZapiszOpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZapiszOpis.Click
        If Me.tbxOpis.Text.Length > 0 Then

            'Konieczne sprawdzenie czy jest baza 'Rejestr' i jej ewentualne utworzenie
            If System.IO.File.Exists(sPath + "\Baza\Rejestr.xml") = False Then
                ' Only the file is created, so the Baza folder under sPath must already exist for
                ' this write.
                TworzBaze("Rejestr")
            End If

            Dim oDataSet As New DataSet         'Tworzę bazę
            ' ReadSchema takes the column types from the schema stored in the file by TworzBaze,
            ' so the typed values below fit the columns.
            oDataSet.ReadXml(sPath + "\Baza\Rejestr.xml", XmlReadMode.ReadSchema)  'Ładuję bazę

            Dim oDataViev As DataView       'Potrzebne mi będzie tylko w celu znalezienia rekordu
            oDataViev = New DataView(oDataSet.Tables("dtRejestr"))
            ' Find searches the sort key, so this Sort must be set before the lookup.
            oDataViev.Sort = "NrTytuluWykonawczego"
            Dim iRecord As Integer

            ' The title text must convert with CInt; Find returns the row's position in the view,
            ' or -1 when there is no match.
            iRecord = oDataViev.Find(CInt(Me.tbxNrTytuluWykonawczego.Text))

            Dim oDataRowTytul As DataRow    'Tworzę rekordu do którego będę wpisywał dane

            If iRecord <> -1 Then           'Sprawdzam czy znalazłem rekord
                '----------- Edytuję rekord -----------------------------------
                'Jeżeli taki tytuł jest już w bazie to uaktualniam dane

                oDataRowTytul = oDataViev(iRecord).Row  'Tworzę wiersz na podstawie znalezionego rekordu
                ' BeginEdit and EndEdit apply all the field changes to the found row together.
                oDataRowTytul.BeginEdit()                                   'Edytuję
                oDataRowTytul.Item("Grupa") = Me.dudGrupa.Text                       'Wpisuję grupę
                oDataRowTytul.Item("KodGUS") = sKodGUS                      'Wpisuję kod urzędu skarbowego
                oDataRowTytul.Item("IdentyfikatorPoborcy") = Me.tbxIdentyfikatorPoborcy.Text        'Wpisuję Identyfikator poborcy
                oDataRowTytul.Item("DataWplywu") = Me.dtpDataWplywu.Value         'Wpisuję datę wpłaty
                oDataRowTytul.Item("DataPrzypisu") = Me.dtpDataPrzypisu.Value     'Wpisuję datę przypisu
                oDataRowTytul.Item("KwotaPrzypisu") = CDec(Me.tbxKwotaPrzypisu.Text)    'Wpisuję kwotę tytułu
                oDataRowTytul.Item("KwotaOdsetek") = CDec(Me.tbxKwotaOdsetek.Text)      'Wpisuję kwowę odsetek
                oDataRowTytul.Item("KosztyUpomnienia") = CDec(Me.tbxKosztyUpomnien.Text)        'Wpisuję koszty upomnień
                oDataRowTytul.Item("ZaPobranie") = CDec(Me.tbxZaPobranie.Text)  'Wpisuję za pobranie
                oDataRowTytul.Item("OplataManipulacyjna") = CDec(Me.tbxOplataManipulacyjna.Text)        'Wpisyję opłatę manipulacyjną
                oDataRowTytul.Item("InneWydatki") = CDec(Me.tbxInneWydatkiKoszty.Text)  'Wpisuję inne wydatki
                oDataRowTytul.Item("RazemKosztEgzekucyjne") = CDec(Me.tbxRazemKosztEgzekucyjne.Text)        'Wpisuję sumę kosztów
                ' The operation time is stamped again and the status set back to empty on every
                ' save, whether the row was updated or added.
                oDataRowTytul.Item("CzasOperacji") = Now                    'Wpisuję dzień wprowadzenia danych
                oDataRowTytul.Item("Status") = ""
                oDataRowTytul.EndEdit()

            Else

                '----------- Dodaję zupełnie nowy rekord ----------------------
                'Jeżeli tytuł jest nowy to dodaję go do bazy danych

                oDataRowTytul = oDataSet.Tables("dtRejestr").NewRow     'Tworzę nowy wiersz
                ' The key column is set only for new rows; an updated row keeps the number it was
                ' found by.
                oDataRowTytul.Item("NrTytuluWykonawczego") = CInt(Me.tbxNrTytuluWykonawczego.Text) 'Wpisuję numer tytułu
                oDataRowTytul.Item("Grupa") = Me.dudGrupa.Text                       'Wpisuję grupę
                oDataRowTytul.Item("KodGUS") = sKodGUS                      'Wpisuję kod urzędu skarbowego
                oDataRowTytul.Item("IdentyfikatorPoborcy") = Me.tbxIdentyfikatorPoborcy.Text        'Wpisuję Identyfikator poborcy
                oDataRowTytul.Item("DataWplywu") = Me.dtpDataWplywu.Value         'Wpisuję datę wpłaty
                oDataRowTytul.Item("DataPrzypisu") = Me.dtpDataPrzypisu.Value     'Wpisuję datę przypisu
                oDataRowTytul.Item("KwotaPrzypisu") = CDec(Me.tbxKwotaPrzypisu.Text)    'Wpisuję kwotę tytułu
                oDataRowTytul.Item("KwotaOdsetek") = CDec(Me.tbxKwotaOdsetek.Text)      'Wpisuję kwowę odsetek
                oDataRowTytul.Item("KosztyUpomnienia") = CDec(Me.tbxKosztyUpomnien.Text)        'Wpisuję koszty upomnień
                oDataRowTytul.Item("ZaPobranie") = CDec(Me.tbxZaPobranie.Text)  'Wpisuję za pobranie
                oDataRowTytul.Item("OplataManipulacyjna") = CDec(Me.tbxOplataManipulacyjna.Text)        'Wpisyję opłatę manipulacyjną
                oDataRowTytul.Item("InneWydatki") = CDec(Me.tbxInneWydatkiKoszty.Text)  'Wpisuję inne wydatki
                oDataRowTytul.Item("RazemKosztEgzekucyjne") = CDec(Me.tbxRazemKosztEgzekucyjne.Text)        'Wpisuję sumę kosztów
                oDataRowTytul.Item("CzasOperacji") = Now 'Wpisuję dzień wprowadzenia danych
                oDataRowTytul.Item("Status") = ""
                ' Until this Add the new row is detached and WriteXml would not include it.
                oDataSet.Tables("dtRejestr").Rows.Add(oDataRowTytul)    'Dodaję do tabeli wiersz z danymi

            End If 'Koniec  dodawania i edycji

            '----------- Zapisuję dane do bazy ----------------------------
            oDataSet.WriteXml(sPath + "\Baza\Rejestr.xml", XmlWriteMode.WriteSchema)
        Else
            MessageBox.Show("Brak danych do zapisu.")
        End If
        Me.btnWyczyscOpis.Focus()
    End Sub

    ''' <summary>
    ''' Saves the shown rates back through Parametry, with each box converted by CDec; the code in
    ''' sKodGUS is not assigned here.
    ''' </summary>
    Private Sub btnZapiszParametry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZapiszParametry.Click
        Dim oParametry As New Parametry(sPath)
        oParametry.IdentyfikatorPoborcy = Me.tbxIdentyfikatorPoborcy.Text
        oParametry.ZaPobranieStawka = CDec(Me.tbxZaPobranieStawka.Text)
        oParametry.ZaPobranieMinimalnaKwota = CDec(Me.tbxZaPobranieMinimalnaKwota.Text)
        oParametry.OplataManipulacyjnaStawka = CDec(Me.tbxOplataManipulacyjnaStawka.Text)
        oParametry.OplataManipulacyjnaMinimalnaKwota = CDec(Me.tbxOplataManipulacyjnaMinimalnaKwota.Text)
        oParametry.KosztyUpomnienia = CDec(Me.tbxKosztyUpomnienia.Text)
        oParametry.Zapisz()
        oParametry = Nothing
    End Sub

    ''' <summary>
    ''' Creates the register file with an empty typed table. "Parametry" returns at once, and any
    ''' name other than "Rejestr" does nothing.
    ''' </summary>
    Private Sub TworzBaze(ByVal sBaza As String)
        If sBaza = "Parametry" Then
            Exit Sub
        End If

        If sBaza = "Rejestr" Then
            Dim oDataTable As New DataTable

            ' These column names and types must match the ones btnZapiszOpis_Click writes.
            oDataTable.Columns.Add("NrTytuluWykonawczego", System.Type.GetType("System.Int32"))
            oDataTable.Columns.Add("Grupa", System.Type.GetType("System.String"))
            oDataTable.Columns.Add("KodGUS", System.Type.GetType("System.String"))
            oDataTable.Columns.Add("IdentyfikatorPoborcy", System.Type.GetType("System.String"))
            oDataTable.Columns.Add("DataWplywu", System.Type.GetType("System.DateTime"))
            oDataTable.Columns.Add("DataPrzypisu", System.Type.GetType("System.DateTime"))
            oDataTable.Columns.Add("KwotaPrzypisu", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("KwotaOdsetek", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("KosztyUpomnienia", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("ZaPobranie", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("OplataManipulacyjna", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("InneWydatki", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("RazemKosztEgzekucyjne", System.Type.GetType("System.Decimal"))
            oDataTable.Columns.Add("CzasOperacji", System.Type.GetType("System.DateTime"))
            oDataTable.Columns.Add("Status", System.Type.GetType("System.String"))

            Dim oDataSet As New DataSet
            oDataSet.Tables.Add(oDataTable)
            ' The name "dtRejestr" is what btnZapiszOpis_Click looks the table up by after reading
            ' the file.
            oDataSet.Tables(0).TableName = "dtRejestr"
            ' WriteSchema stores the column types in the file so that ReadSchema can restore them
            ' later.
            oDataSet.WriteXml(sPath + "\Baza\Rejestr.xml", XmlWriteMode.WriteSchema)
            oDataSet = Nothing
            oDataTable = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Passing focus to the button keeps the date box out of keyboard editing.
    ''' </summary>
    Private Sub tbxDataBazyOdsetki_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxDataBazyOdsetki.GotFocus
        Me.btnPokazHistorieOdsetek.Focus()
    End Sub

    ''' <summary>
    ''' Shows the interest history in the report box and disables save and send, so this text can't
    ''' become a register row.
    ''' </summary>
    Private Sub btnPokazHistorieOdsetek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPokazHistorieOdsetek.Click
        Dim oOdsetkiSkarbowe As New OdsetkiSkarbowe
        Me.tbxOpis.Text = oOdsetkiSkarbowe.HistoriaZmianOdsetek()
        oOdsetkiSkarbowe = Nothing
        tbcKalKom.SelectedIndex = 2     'Przechodzę do zakładki Raport
        Me.tbxOpis.Focus()              'Ustawiam kursor w polu opisu
        Me.btnZapiszOpis.Enabled = False
        Me.btnWyslijOpis.Enabled = False
    End Sub

    Private Sub btnPobierzBazeOdsetek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPobierzBazeOdsetek.Click

        MessageBox.Show("Metoda zaktualizacji odsetek, zablokowana w wersji testowej.")
        Exit Sub

    End Sub

    Private Sub btnWyslijOpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWyslijOpis.Click
        If Me.tbxOpis.Text.Length > 0 Then
            MessageBox.Show("Metoda nie zaimplementowana.")
        Else
            MessageBox.Show("Brak tekstu do wysłania.")
        End If
        Me.btnWyczyscOpis.Focus()
    End Sub

    Private Sub btnOProgramie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOProgramie.Click
        ' The dialog result is ignored; the form is disposed once the modal dialog closes.
        Dim oProgramie As New frmLicencja
        If oProgramie.ShowDialog() = DialogResult.OK Then

        End If
        oProgramie.Dispose()
    End Sub

    Private Sub btnRejestrTytulow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejestrTytulow.Click

        Dim oRejestrTytulow As New frmRejestTytulow
        ' The dialog gets sPath before it is shown, so it can find the register file.
        oRejestrTytulow.intDgdRejestrTytylow(sPath)
        If oRejestrTytulow.ShowDialog() = DialogResult.OK Then

        End If
        oRejestrTytulow.Dispose()

    End Sub

    ''' <summary>
    ''' Normalises the amount and copies it into the payment box, so editing the amount resets the
    ''' payment to the full sum. A partial payment must be typed after the amount.
    ''' </summary>
    Private Sub tbxKwotaPrzypisu_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxKwotaPrzypisu.Validated
        If tbxKwotaPrzypisu.Text = "" Then tbxKwotaPrzypisu.Text = "0"
        tbxKwotaPrzypisu.Text = Format(CDec(tbxKwotaPrzypisu.Text), "##0.00")
        tbxWplata.Text = Format(CDec(tbxKwotaPrzypisu.Text), "##0.00")
    End Sub

    Private Sub tbxInneWydatkiKalkulator_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxInneWydatkiKalkulator.Validated
        ' A blank box becomes "0" so that CDec can parse it; the value is then shown with two
        ' decimals.
        If tbxInneWydatkiKalkulator.Text = "" Then tbxInneWydatkiKalkulator.Text = "0"
        tbxInneWydatkiKalkulator.Text = Format(CDec(tbxInneWydatkiKalkulator.Text), "##0.00")
    End Sub

    Private Sub tbxWplata_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxWplata.Validated
        ' Same normalisation as the other boxes. The interest scaling in btnOblicz_Click compares
        ' this value with the assessed amount.
        If tbxWplata.Text = "" Then tbxWplata.Text = "0"
        tbxWplata.Text = Format(CDec(tbxWplata.Text), "##0.00")
    End Sub

    Private Sub tbxKwotaPrzypisu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxKwotaPrzypisu.TextChanged

    End Sub
End Class
