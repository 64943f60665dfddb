' The forms share the Baza folder of the test output, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job of the main window, run through its buttons and boxes the way a user runs it. Dates are
''' set at midnight, as the register and the report read them back, over the shipped Baza files.
''' </summary>
Public Class FrmKalKomTests

    Private Shared ReadOnly sBaza As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(FrmKalKom).Assembly.Location), "Baza")
    Private Shared ReadOnly sRejestr As String = IO.Path.Combine(sBaza, "Rejestr.xml")

    ''' <summary>
    ''' Creates and shows the main window as Sub Main does, so that Load runs.
    ''' </summary>
    Private Shared Function Uruchom() As FrmKalKom
        Dim frm As New FrmKalKom
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Brings the button's tab to the front, as the user does, and clicks it.
    ''' </summary>
    Private Shared Sub Kliknij(ByVal frm As FrmKalKom, ByVal oPrzycisk As Button)
        If TypeOf oPrzycisk.Parent Is TabPage Then frm.tbcKalKom.SelectedTab = oPrzycisk.Parent
        oPrzycisk.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the Kalkulator tab and clicks Oblicz.
    ''' </summary>
    Private Shared Sub Oblicz(ByVal frm As FrmKalKom, ByVal sKwota As String, ByVal sWplata As String, ByVal dPrzypis As Date, ByVal dWplyw As Date)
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
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForma As Form In Application.OpenForms
                                        If oForma IsNot frm AndAlso oForma.Modal Then
                                            oTimer.Stop()
                                            oSprawdz(oForma)
                                            DirectCast(oForma.Controls("btnOK"), Button).PerformClick()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Kliknij(frm, oPrzycisk)
        oTimer.Dispose()
    End Sub

    <Fact>
    Public Sub Start_PokazujeParametryDateBazyOdsetekIPrzypisSprzedMiesiaca()
        Using frm As FrmKalKom = Uruchom()
            Assert.Equal("P01", frm.tbxIdentyfikatorPoborcy.Text)
            Assert.Equal("0,05", frm.tbxZaPobranieStawka.Text)
            Assert.Equal("8,80", frm.tbxZaPobranieMinimalnaKwota.Text)
            Assert.Equal("0,01", frm.tbxOplataManipulacyjnaStawka.Text)
            Assert.Equal("1,10", frm.tbxOplataManipulacyjnaMinimalnaKwota.Text)
            Assert.Equal("8,80", frm.tbxKosztyUpomnienia.Text)
            Assert.Equal("2026-01-01", frm.tbxDataBazyOdsetki.Text)
            Assert.Equal(Today.AddMonths(-1), frm.dtpDataPrzypisu.Value.Date)
        End Using
    End Sub

End Class
