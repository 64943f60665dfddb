''' <summary>
''' Computes interest on an assessed amount from a table of rates read from an XML file, where each
''' row gives a start date in "rozpocz" and a daily percent in "procent". The constructor locates
''' the file once. Each public method checks that the file exists, then reloads it into the shared
''' DataSet before reading it. WyliczOdsetki needs DataWplaty, DataPrzypisu and KwotaPrzypisu set
''' first, and it fills the read-only results; those keep their previous values when the inputs or
''' the file check fail. The other two public methods turn the same table into text.
''' </summary>
Public Class OdsetkiSkarbowe

   ''' <summary>
   ''' Shared by all public methods and refilled from disk on each call, so edits to the file take
   ''' effect on the next call.
   ''' </summary>
   Private dsOdsetki As New DataSet()

   'Właściwości
   Private FDataWplaty As Date = Now.Date
   Public Property DataWplaty() As Date
      Get
         Return FDataWplaty
      End Get
      Set(ByVal Value As Date)
         FDataWplaty = Value
      End Set
   End Property

   Private FDataPrzypisu As Date = Now.Date
   Public Property DataPrzypisu() As Date
      Get
         Return FDataPrzypisu
      End Get
      Set(ByVal Value As Date)
         FDataPrzypisu = Value
      End Set
   End Property

   Private FKwotaPrzypisu As Decimal = 0
   Public Property KwotaPrzypisu() As Decimal
      Get
         Return FKwotaPrzypisu
      End Get
      Set(ByVal Value As Decimal)
         FKwotaPrzypisu = Value
      End Set
   End Property

   Private FKwotaOdsetek As Decimal = 0
   Public ReadOnly Property KwotaOdsetek() As Decimal
      Get
         Return FKwotaOdsetek
      End Get
   End Property

   Private FOstatecznyProcentOdsetek As Decimal = 0
   Public ReadOnly Property OstatecznyProcentOdsetek() As Decimal
      Get
         Return FOstatecznyProcentOdsetek
      End Get
   End Property

   Private FSredniProcentOdsetek As Decimal = 0
   Public ReadOnly Property SredniProcentOdsetek() As Decimal
      Get
         Return FSredniProcentOdsetek
      End Get
   End Property

   ''' <summary>
   ''' Holds each rate period's day count while the sum is built, then the whole delay from
   ''' assessment to payment.
   ''' </summary>
   Private FDniZwloki As Long = 0
   Public ReadOnly Property DniZwloki() As Long
      Get
         Return FDniZwloki
      End Get
   End Property

   ''' <summary>
   ''' Stays Nothing when the constructor finds no file, so JestBazaOdsetek returns False and the
   ''' table is never read.
   ''' </summary>
   Private FPathOdsetki As String
   Public ReadOnly Property PathOdsetki() As String
      Get
         Return FPathOdsetki
      End Get
   End Property

   Private Function JestBazaOdsetek() As Boolean
      Dim czyJest As Boolean = False
      If System.IO.File.Exists(FPathOdsetki) Then
         czyJest = True
      End If
      Return czyJest
   End Function

   Private Sub ZaladujDSOdsetki()
      Try
         dsOdsetki.Reset()
         dsOdsetki.ReadXml(FPathOdsetki)
         ' Reset drops the table that an earlier call renamed, so that the file is read into the
         ' first table again. Renames the first table so the "Odsetki" lookups work whatever the
         ' XML element is called.
         dsOdsetki.Tables(0).TableName = "Odsetki"
      Catch ex As ApplicationException

      Finally

      End Try
   End Sub

   Public Sub WyliczOdsetki()
      ' Interest is computed only for a payment after the assessment date and a positive amount;
      ' otherwise the results stay unchanged.
      If FDataWplaty > FDataPrzypisu And FKwotaPrzypisu > 0 Then
         If JestBazaOdsetek() Then
            ZaladujDSOdsetki()
            Dim dataOd, dataDo As Date
            dataDo = FDataWplaty
            'Wyliczenie ostatecznego procentu odsetek.
            For i As Integer = dsOdsetki.Tables("Odsetki").Rows.Count - 1 To 0 Step -1
               ' Steps back to the last row starting on or before the payment date; row 0 is kept
               ' even if it starts later.
               While i > 0 AndAlso FDataWplaty < CDate(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz"))
                  i -= 1
               End While

               ' An assessment after this row's start puts the whole delay under one rate. On the
               ' start day itself, the else branch runs and its final segment has zero days.
               If FDataPrzypisu > CDate(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz")) Then
                  dataOd = FDataPrzypisu
                  FDniZwloki = DateDiff(DateInterval.Day, dataOd, dataDo)
                  FOstatecznyProcentOdsetek = FDniZwloki * CDec(dsOdsetki.Tables("Odsetki").Rows(i).Item("procent"))
                  Exit For
               Else
                  dataOd = CDate(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz"))
                  FDniZwloki = DateDiff(DateInterval.Day, dataOd, dataDo)
                  FOstatecznyProcentOdsetek = FDniZwloki * CDec(dsOdsetki.Tables("Odsetki").Rows(i).Item("procent"))
                  ' This start date becomes the end of the next, older segment.
                  dataDo = dataOd

               End If

               If i > 0 Then i -= 1
               ' Adds each whole period that starts after the assessment date, from its start to
               ' the start of the newer period.
               While i > 0 AndAlso FDataPrzypisu < CDate(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz"))
                  dataOd = CDate(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz"))
                  FDniZwloki = DateDiff(DateInterval.Day, dataOd, dataDo)
                  FOstatecznyProcentOdsetek += FDniZwloki * CDec(dsOdsetki.Tables("Odsetki").Rows(i).Item("procent"))
                  dataDo = dataOd
                  i -= 1
               End While

               ' The oldest part runs from the assessment date to the start of the next rate. Before
               ' the first rate in the file, the first rate is used.
               dataOd = FDataPrzypisu
               FDniZwloki = DateDiff(DateInterval.Day, dataOd, dataDo)
               FOstatecznyProcentOdsetek += FDniZwloki * CDec(dsOdsetki.Tables("Odsetki").Rows(i).Item("procent"))
               Exit For
            Next i
            ' Turns the percent sum into a fraction, 1.52 into 0.0152. Math.Round then keeps one
            ' decimal place with midpoint-to-even, so an amount of 1000 gives 15.2.
            FOstatecznyProcentOdsetek = FOstatecznyProcentOdsetek / 100
            'Wyliczenie finalnej kwoty Odsetki
            FKwotaOdsetek = Math.Round((FOstatecznyProcentOdsetek * FKwotaPrzypisu), 1)

            ' Replaces the last segment's count with the full delay, 61 days in the example.
            FDniZwloki = DateDiff(DateInterval.Day, DataPrzypisu, DataWplaty)


         End If
      End If
   End Sub

   Public Function HistoriaZmianOdsetek() As String
      Dim sHistoria As New Text.StringBuilder("Historia zmian odsetek.".PadRight(10) + vbNewLine)
      sHistoria.Append(vbNewLine)
      sHistoria.Append("Data".PadRight(10) + " | " + "Odsetki".PadRight(10) + vbNewLine)
      sHistoria.Append("[Początek]".PadRight(25, "="c) + vbNewLine)
      If JestBazaOdsetek() Then
         ZaladujDSOdsetki()
         Dim i As Integer
         For i = 0 To dsOdsetki.Tables("Odsetki").Rows.Count - 1
            ' One line per row in file order, showing the first 10 characters of the start date's
            ' text beside the percent.
            sHistoria.Append(dsOdsetki.Tables("Odsetki").Rows(i).Item("rozpocz").ToString.Substring(0, 10) + " | " + dsOdsetki.Tables("Odsetki").Rows(i).Item("procent").ToString.PadRight(10) + vbNewLine)
         Next
      End If
      sHistoria.Append("[Koniec]".PadRight(25, "="c) + vbNewLine)
      Return sHistoria.ToString
   End Function
   Public Function OstatniaAktualizacji() As String
      Dim sOstatnia As String = "Brak bazy"
      If JestBazaOdsetek() Then
         ZaladujDSOdsetki()
         ' Treats the last row as the latest change, which relies on ascending order in the file.
         sOstatnia = dsOdsetki.Tables("Odsetki").Rows(dsOdsetki.Tables("Odsetki").Rows.Count - 1).Item("rozpocz").ToString.Substring(0, 10)
      End If
      Return sOstatnia
   End Function

   Public Sub New()
      ' CodeBase is a file URI, so the directory name still carries a "file:" prefix.
      Dim sAppPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)
      If Globalne.sSystem = "M" Then

      Else
         ' Strips that prefix to get a plain path; when Globalne.sSystem is "M", the path is left
         ' as it is.
         sAppPath = sAppPath.Replace("file:\", "").Replace("file:", "")
      End If

      ' Looks in the assembly folder, then its Baza and Bazy subfolders; the first match is used.
      If System.IO.File.Exists(sAppPath + "\Odsetki.xml") Then
         FPathOdsetki = sAppPath + "\Odsetki.xml"
      ElseIf System.IO.File.Exists(sAppPath + "\Baza\Odsetki.xml") Then
         FPathOdsetki = sAppPath + "\Baza\Odsetki.xml"
      ElseIf System.IO.File.Exists(sAppPath + "\Bazy\Odsetki.xml") Then
         FPathOdsetki = sAppPath + "\Bazy\Odsetki.xml"
      Else
         ' Without a file the path stays Nothing: calculations and the history rows are skipped,
         ' and OstatniaAktualizacji returns "Brak bazy".
         MessageBox.Show("Brak bazy Odsetki w katalogu lub podkatalogu", "Błąd 001 klasy Odsetki.")
      End If

   End Sub

End Class
