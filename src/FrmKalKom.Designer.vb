<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmKalKom
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents tbcKalKom As System.Windows.Forms.TabControl
    Friend WithEvents tpgKalkularor As System.Windows.Forms.TabPage
    Friend WithEvents btnOblicz As System.Windows.Forms.Button
    Friend WithEvents tbxKwotaPrzypisu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDataPrzypisu As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataWplywu As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tpgKoszty As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnWyczysc As System.Windows.Forms.Button
    Friend WithEvents tpgKonfiguracja As System.Windows.Forms.TabPage
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbxRazemKosztEgzekucyjne As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbxOplataManipulacyjna As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbxZaPobranie As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnZapiszObliczenia As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbxNrTytuluWykonawczego As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbxZaPobranieMinimalnaKwota As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbxOplataManipulacyjnaMinimalnaKwota As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tbxOplataManipulacyjnaStawka As System.Windows.Forms.TextBox
    Friend WithEvents btnPobierzBazeOdsetek As System.Windows.Forms.Button
    Friend WithEvents btnPokazHistorieOdsetek As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnZapiszParametry As System.Windows.Forms.Button
    Friend WithEvents tbxZaPobranieStawka As System.Windows.Forms.TextBox
    Friend WithEvents tpgRaport As System.Windows.Forms.TabPage
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tbxIdentyfikatorPoborcy As System.Windows.Forms.TextBox
    Friend WithEvents tbxOpis As System.Windows.Forms.TextBox
    Friend WithEvents btnWyczyscOpis As System.Windows.Forms.Button
    Friend WithEvents btnZapiszOpis As System.Windows.Forms.Button
    Friend WithEvents btnWyslijOpis As System.Windows.Forms.Button
    Friend WithEvents tbxDataBazyOdsetki As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tbxKosztyUpomnienia As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbxInneWydatkiKalkulator As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbxOplataManipulacyjna As System.Windows.Forms.CheckBox
    Friend WithEvents dudIloscUpomnienien As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tbxKosztyUpomnien As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxKwotaOdsetek As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbxInneWydatkiKoszty As System.Windows.Forms.TextBox
    Friend WithEvents btnOProgramie As System.Windows.Forms.Button
    Friend WithEvents btnRejestrTytulow As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbxWplata As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxRazemNaleznosc As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dudGrupa As System.Windows.Forms.DomainUpDown
    Friend WithEvents btnZakoncz As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKalKom))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.tbcKalKom = New System.Windows.Forms.TabControl
        Me.tpgKalkularor = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbxWplata = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.dudIloscUpomnienien = New System.Windows.Forms.DomainUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxInneWydatkiKalkulator = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbxOplataManipulacyjna = New System.Windows.Forms.CheckBox
        Me.btnWyczysc = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnOblicz = New System.Windows.Forms.Button
        Me.tbxKwotaPrzypisu = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDataPrzypisu = New System.Windows.Forms.DateTimePicker
        Me.dtpDataWplywu = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpgKoszty = New System.Windows.Forms.TabPage
        Me.dudGrupa = New System.Windows.Forms.DomainUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbxRazemNaleznosc = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.tbxKosztyUpomnien = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxInneWydatkiKoszty = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxKwotaOdsetek = New System.Windows.Forms.TextBox
        Me.btnZapiszObliczenia = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbxNrTytuluWykonawczego = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.tbxRazemKosztEgzekucyjne = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbxOplataManipulacyjna = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbxZaPobranie = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tpgRaport = New System.Windows.Forms.TabPage
        Me.btnWyczyscOpis = New System.Windows.Forms.Button
        Me.btnZapiszOpis = New System.Windows.Forms.Button
        Me.btnWyslijOpis = New System.Windows.Forms.Button
        Me.tbxOpis = New System.Windows.Forms.TextBox
        Me.tpgKonfiguracja = New System.Windows.Forms.TabPage
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.tbxKosztyUpomnienia = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tbxIdentyfikatorPoborcy = New System.Windows.Forms.TextBox
        Me.btnZapiszParametry = New System.Windows.Forms.Button
        Me.btnPobierzBazeOdsetek = New System.Windows.Forms.Button
        Me.btnPokazHistorieOdsetek = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbxDataBazyOdsetki = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbxOplataManipulacyjnaMinimalnaKwota = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.tbxOplataManipulacyjnaStawka = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tbxZaPobranieMinimalnaKwota = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbxZaPobranieStawka = New System.Windows.Forms.TextBox
        Me.btnOProgramie = New System.Windows.Forms.Button
        Me.btnRejestrTytulow = New System.Windows.Forms.Button
        Me.btnZakoncz = New System.Windows.Forms.Button
        Me.tbcKalKom.SuspendLayout()
        Me.tpgKalkularor.SuspendLayout()
        Me.tpgKoszty.SuspendLayout()
        Me.tpgRaport.SuspendLayout()
        Me.tpgKonfiguracja.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcKalKom
        '
        Me.tbcKalKom.Controls.Add(Me.tpgKalkularor)
        Me.tbcKalKom.Controls.Add(Me.tpgKoszty)
        Me.tbcKalKom.Controls.Add(Me.tpgRaport)
        Me.tbcKalKom.Controls.Add(Me.tpgKonfiguracja)
        resources.ApplyResources(Me.tbcKalKom, "tbcKalKom")
        Me.tbcKalKom.Name = "tbcKalKom"
        Me.tbcKalKom.SelectedIndex = 0
        '
        'tpgKalkularor
        '
        Me.tpgKalkularor.Controls.Add(Me.Label13)
        Me.tpgKalkularor.Controls.Add(Me.tbxWplata)
        Me.tpgKalkularor.Controls.Add(Me.Label37)
        Me.tpgKalkularor.Controls.Add(Me.dudIloscUpomnienien)
        Me.tpgKalkularor.Controls.Add(Me.Label9)
        Me.tpgKalkularor.Controls.Add(Me.Label7)
        Me.tpgKalkularor.Controls.Add(Me.tbxInneWydatkiKalkulator)
        Me.tpgKalkularor.Controls.Add(Me.Label8)
        Me.tpgKalkularor.Controls.Add(Me.cbxOplataManipulacyjna)
        Me.tpgKalkularor.Controls.Add(Me.btnWyczysc)
        Me.tpgKalkularor.Controls.Add(Me.Label4)
        Me.tpgKalkularor.Controls.Add(Me.btnOblicz)
        Me.tpgKalkularor.Controls.Add(Me.tbxKwotaPrzypisu)
        Me.tpgKalkularor.Controls.Add(Me.Label3)
        Me.tpgKalkularor.Controls.Add(Me.dtpDataPrzypisu)
        Me.tpgKalkularor.Controls.Add(Me.dtpDataWplywu)
        Me.tpgKalkularor.Controls.Add(Me.Label2)
        Me.tpgKalkularor.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.tpgKalkularor, "tpgKalkularor")
        Me.tpgKalkularor.Name = "tpgKalkularor"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'tbxWplata
        '
        Me.tbxWplata.AcceptsTab = True
        resources.ApplyResources(Me.tbxWplata, "tbxWplata")
        Me.tbxWplata.Name = "tbxWplata"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'dudIloscUpomnienien
        '
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items1"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items2"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items3"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items4"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items5"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items6"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items7"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items8"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items9"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items10"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items11"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items12"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items13"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items14"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items15"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items16"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items17"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items18"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items19"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items20"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items21"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items22"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items23"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items24"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items25"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items26"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items27"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items28"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items29"))
        Me.dudIloscUpomnienien.Items.Add(resources.GetString("dudIloscUpomnienien.Items30"))
        resources.ApplyResources(Me.dudIloscUpomnienien, "dudIloscUpomnienien")
        Me.dudIloscUpomnienien.Name = "dudIloscUpomnienien"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'tbxInneWydatkiKalkulator
        '
        Me.tbxInneWydatkiKalkulator.AcceptsTab = True
        resources.ApplyResources(Me.tbxInneWydatkiKalkulator, "tbxInneWydatkiKalkulator")
        Me.tbxInneWydatkiKalkulator.Name = "tbxInneWydatkiKalkulator"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'cbxOplataManipulacyjna
        '
        Me.cbxOplataManipulacyjna.Checked = True
        Me.cbxOplataManipulacyjna.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.cbxOplataManipulacyjna, "cbxOplataManipulacyjna")
        Me.cbxOplataManipulacyjna.Name = "cbxOplataManipulacyjna"
        '
        'btnWyczysc
        '
        resources.ApplyResources(Me.btnWyczysc, "btnWyczysc")
        Me.btnWyczysc.Name = "btnWyczysc"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'btnOblicz
        '
        resources.ApplyResources(Me.btnOblicz, "btnOblicz")
        Me.btnOblicz.Name = "btnOblicz"
        '
        'tbxKwotaPrzypisu
        '
        Me.tbxKwotaPrzypisu.AcceptsReturn = True
        Me.tbxKwotaPrzypisu.AcceptsTab = True
        resources.ApplyResources(Me.tbxKwotaPrzypisu, "tbxKwotaPrzypisu")
        Me.tbxKwotaPrzypisu.Name = "tbxKwotaPrzypisu"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'dtpDataPrzypisu
        '
        resources.ApplyResources(Me.dtpDataPrzypisu, "dtpDataPrzypisu")
        Me.dtpDataPrzypisu.Name = "dtpDataPrzypisu"
        '
        'dtpDataWplywu
        '
        resources.ApplyResources(Me.dtpDataWplywu, "dtpDataWplywu")
        Me.dtpDataWplywu.Name = "dtpDataWplywu"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'tpgKoszty
        '
        Me.tpgKoszty.Controls.Add(Me.dudGrupa)
        Me.tpgKoszty.Controls.Add(Me.Label11)
        Me.tpgKoszty.Controls.Add(Me.tbxRazemNaleznosc)
        Me.tpgKoszty.Controls.Add(Me.Label12)
        Me.tpgKoszty.Controls.Add(Me.Label33)
        Me.tpgKoszty.Controls.Add(Me.tbxKosztyUpomnien)
        Me.tpgKoszty.Controls.Add(Me.Label32)
        Me.tpgKoszty.Controls.Add(Me.Label34)
        Me.tpgKoszty.Controls.Add(Me.Label10)
        Me.tpgKoszty.Controls.Add(Me.tbxInneWydatkiKoszty)
        Me.tpgKoszty.Controls.Add(Me.Label6)
        Me.tpgKoszty.Controls.Add(Me.Label5)
        Me.tpgKoszty.Controls.Add(Me.tbxKwotaOdsetek)
        Me.tpgKoszty.Controls.Add(Me.btnZapiszObliczenia)
        Me.tpgKoszty.Controls.Add(Me.Label21)
        Me.tpgKoszty.Controls.Add(Me.tbxNrTytuluWykonawczego)
        Me.tpgKoszty.Controls.Add(Me.Label20)
        Me.tpgKoszty.Controls.Add(Me.tbxRazemKosztEgzekucyjne)
        Me.tpgKoszty.Controls.Add(Me.Label15)
        Me.tpgKoszty.Controls.Add(Me.Label16)
        Me.tpgKoszty.Controls.Add(Me.tbxOplataManipulacyjna)
        Me.tpgKoszty.Controls.Add(Me.Label17)
        Me.tpgKoszty.Controls.Add(Me.Label18)
        Me.tpgKoszty.Controls.Add(Me.tbxZaPobranie)
        Me.tpgKoszty.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.tpgKoszty, "tpgKoszty")
        Me.tpgKoszty.Name = "tpgKoszty"
        '
        'dudGrupa
        '
        Me.dudGrupa.Items.Add(resources.GetString("dudGrupa.Items"))
        Me.dudGrupa.Items.Add(resources.GetString("dudGrupa.Items1"))
        Me.dudGrupa.Items.Add(resources.GetString("dudGrupa.Items2"))
        Me.dudGrupa.Items.Add(resources.GetString("dudGrupa.Items3"))
        Me.dudGrupa.Items.Add(resources.GetString("dudGrupa.Items4"))
        resources.ApplyResources(Me.dudGrupa, "dudGrupa")
        Me.dudGrupa.Name = "dudGrupa"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'tbxRazemNaleznosc
        '
        Me.tbxRazemNaleznosc.BackColor = System.Drawing.Color.Azure
        Me.tbxRazemNaleznosc.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxRazemNaleznosc, "tbxRazemNaleznosc")
        Me.tbxRazemNaleznosc.Name = "tbxRazemNaleznosc"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Name = "Label12"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'tbxKosztyUpomnien
        '
        Me.tbxKosztyUpomnien.BackColor = System.Drawing.Color.Azure
        Me.tbxKosztyUpomnien.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxKosztyUpomnien, "tbxKosztyUpomnien")
        Me.tbxKosztyUpomnien.Name = "tbxKosztyUpomnien"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'tbxInneWydatkiKoszty
        '
        Me.tbxInneWydatkiKoszty.BackColor = System.Drawing.Color.Azure
        Me.tbxInneWydatkiKoszty.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxInneWydatkiKoszty, "tbxInneWydatkiKoszty")
        Me.tbxInneWydatkiKoszty.Name = "tbxInneWydatkiKoszty"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'tbxKwotaOdsetek
        '
        Me.tbxKwotaOdsetek.BackColor = System.Drawing.Color.Azure
        Me.tbxKwotaOdsetek.ForeColor = System.Drawing.Color.Black
        Me.tbxKwotaOdsetek.HideSelection = False
        resources.ApplyResources(Me.tbxKwotaOdsetek, "tbxKwotaOdsetek")
        Me.tbxKwotaOdsetek.Name = "tbxKwotaOdsetek"
        '
        'btnZapiszObliczenia
        '
        resources.ApplyResources(Me.btnZapiszObliczenia, "btnZapiszObliczenia")
        Me.btnZapiszObliczenia.Name = "btnZapiszObliczenia"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'tbxNrTytuluWykonawczego
        '
        resources.ApplyResources(Me.tbxNrTytuluWykonawczego, "tbxNrTytuluWykonawczego")
        Me.tbxNrTytuluWykonawczego.Name = "tbxNrTytuluWykonawczego"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'tbxRazemKosztEgzekucyjne
        '
        Me.tbxRazemKosztEgzekucyjne.BackColor = System.Drawing.Color.Azure
        Me.tbxRazemKosztEgzekucyjne.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxRazemKosztEgzekucyjne, "tbxRazemKosztEgzekucyjne")
        Me.tbxRazemKosztEgzekucyjne.Name = "tbxRazemKosztEgzekucyjne"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'tbxOplataManipulacyjna
        '
        Me.tbxOplataManipulacyjna.BackColor = System.Drawing.Color.Azure
        Me.tbxOplataManipulacyjna.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxOplataManipulacyjna, "tbxOplataManipulacyjna")
        Me.tbxOplataManipulacyjna.Name = "tbxOplataManipulacyjna"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'tbxZaPobranie
        '
        Me.tbxZaPobranie.BackColor = System.Drawing.Color.Azure
        Me.tbxZaPobranie.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxZaPobranie, "tbxZaPobranie")
        Me.tbxZaPobranie.Name = "tbxZaPobranie"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Name = "Label14"
        '
        'tpgRaport
        '
        Me.tpgRaport.Controls.Add(Me.btnWyczyscOpis)
        Me.tpgRaport.Controls.Add(Me.btnZapiszOpis)
        Me.tpgRaport.Controls.Add(Me.btnWyslijOpis)
        Me.tpgRaport.Controls.Add(Me.tbxOpis)
        resources.ApplyResources(Me.tpgRaport, "tpgRaport")
        Me.tpgRaport.Name = "tpgRaport"
        '
        'btnWyczyscOpis
        '
        resources.ApplyResources(Me.btnWyczyscOpis, "btnWyczyscOpis")
        Me.btnWyczyscOpis.Name = "btnWyczyscOpis"
        '
        'btnZapiszOpis
        '
        resources.ApplyResources(Me.btnZapiszOpis, "btnZapiszOpis")
        Me.btnZapiszOpis.Name = "btnZapiszOpis"
        '
        'btnWyslijOpis
        '
        resources.ApplyResources(Me.btnWyslijOpis, "btnWyslijOpis")
        Me.btnWyslijOpis.Name = "btnWyslijOpis"
        '
        'tbxOpis
        '
        resources.ApplyResources(Me.tbxOpis, "tbxOpis")
        Me.tbxOpis.Name = "tbxOpis"
        '
        'tpgKonfiguracja
        '
        Me.tpgKonfiguracja.Controls.Add(Me.Label36)
        Me.tpgKonfiguracja.Controls.Add(Me.Label35)
        Me.tpgKonfiguracja.Controls.Add(Me.Label30)
        Me.tpgKonfiguracja.Controls.Add(Me.Label31)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxKosztyUpomnienia)
        Me.tpgKonfiguracja.Controls.Add(Me.Label29)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxIdentyfikatorPoborcy)
        Me.tpgKonfiguracja.Controls.Add(Me.btnZapiszParametry)
        Me.tpgKonfiguracja.Controls.Add(Me.btnPobierzBazeOdsetek)
        Me.tpgKonfiguracja.Controls.Add(Me.btnPokazHistorieOdsetek)
        Me.tpgKonfiguracja.Controls.Add(Me.Label28)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxDataBazyOdsetki)
        Me.tpgKonfiguracja.Controls.Add(Me.Label25)
        Me.tpgKonfiguracja.Controls.Add(Me.Label26)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxOplataManipulacyjnaMinimalnaKwota)
        Me.tpgKonfiguracja.Controls.Add(Me.Label27)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxOplataManipulacyjnaStawka)
        Me.tpgKonfiguracja.Controls.Add(Me.Label23)
        Me.tpgKonfiguracja.Controls.Add(Me.Label24)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxZaPobranieMinimalnaKwota)
        Me.tpgKonfiguracja.Controls.Add(Me.Label22)
        Me.tpgKonfiguracja.Controls.Add(Me.tbxZaPobranieStawka)
        resources.ApplyResources(Me.tpgKonfiguracja, "tpgKonfiguracja")
        Me.tpgKonfiguracja.Name = "tpgKonfiguracja"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'tbxKosztyUpomnienia
        '
        resources.ApplyResources(Me.tbxKosztyUpomnienia, "tbxKosztyUpomnienia")
        Me.tbxKosztyUpomnienia.Name = "tbxKosztyUpomnienia"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'tbxIdentyfikatorPoborcy
        '
        resources.ApplyResources(Me.tbxIdentyfikatorPoborcy, "tbxIdentyfikatorPoborcy")
        Me.tbxIdentyfikatorPoborcy.Name = "tbxIdentyfikatorPoborcy"
        '
        'btnZapiszParametry
        '
        resources.ApplyResources(Me.btnZapiszParametry, "btnZapiszParametry")
        Me.btnZapiszParametry.Name = "btnZapiszParametry"
        '
        'btnPobierzBazeOdsetek
        '
        resources.ApplyResources(Me.btnPobierzBazeOdsetek, "btnPobierzBazeOdsetek")
        Me.btnPobierzBazeOdsetek.Name = "btnPobierzBazeOdsetek"
        '
        'btnPokazHistorieOdsetek
        '
        resources.ApplyResources(Me.btnPokazHistorieOdsetek, "btnPokazHistorieOdsetek")
        Me.btnPokazHistorieOdsetek.Name = "btnPokazHistorieOdsetek"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'tbxDataBazyOdsetki
        '
        Me.tbxDataBazyOdsetki.BackColor = System.Drawing.Color.Azure
        Me.tbxDataBazyOdsetki.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.tbxDataBazyOdsetki, "tbxDataBazyOdsetki")
        Me.tbxDataBazyOdsetki.Name = "tbxDataBazyOdsetki"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'tbxOplataManipulacyjnaMinimalnaKwota
        '
        resources.ApplyResources(Me.tbxOplataManipulacyjnaMinimalnaKwota, "tbxOplataManipulacyjnaMinimalnaKwota")
        Me.tbxOplataManipulacyjnaMinimalnaKwota.Name = "tbxOplataManipulacyjnaMinimalnaKwota"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'tbxOplataManipulacyjnaStawka
        '
        resources.ApplyResources(Me.tbxOplataManipulacyjnaStawka, "tbxOplataManipulacyjnaStawka")
        Me.tbxOplataManipulacyjnaStawka.Name = "tbxOplataManipulacyjnaStawka"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'tbxZaPobranieMinimalnaKwota
        '
        Me.tbxZaPobranieMinimalnaKwota.AcceptsTab = True
        resources.ApplyResources(Me.tbxZaPobranieMinimalnaKwota, "tbxZaPobranieMinimalnaKwota")
        Me.tbxZaPobranieMinimalnaKwota.Name = "tbxZaPobranieMinimalnaKwota"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'tbxZaPobranieStawka
        '
        resources.ApplyResources(Me.tbxZaPobranieStawka, "tbxZaPobranieStawka")
        Me.tbxZaPobranieStawka.Name = "tbxZaPobranieStawka"
        '
        'btnOProgramie
        '
        Me.btnOProgramie.BackColor = System.Drawing.Color.GhostWhite
        resources.ApplyResources(Me.btnOProgramie, "btnOProgramie")
        Me.btnOProgramie.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnOProgramie.Name = "btnOProgramie"
        '
        'btnRejestrTytulow
        '
        Me.btnRejestrTytulow.BackColor = System.Drawing.Color.GhostWhite
        resources.ApplyResources(Me.btnRejestrTytulow, "btnRejestrTytulow")
        Me.btnRejestrTytulow.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnRejestrTytulow.Name = "btnRejestrTytulow"
        '
        'btnZakoncz
        '
        Me.btnZakoncz.BackColor = System.Drawing.Color.GhostWhite
        resources.ApplyResources(Me.btnZakoncz, "btnZakoncz")
        Me.btnZakoncz.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnZakoncz.Name = "btnZakoncz"
        '
        'FrmKalKom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.btnZakoncz)
        Me.Controls.Add(Me.btnRejestrTytulow)
        Me.Controls.Add(Me.btnOProgramie)
        Me.Controls.Add(Me.tbcKalKom)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "FrmKalKom"
        Me.tbcKalKom.ResumeLayout(False)
        Me.tpgKalkularor.ResumeLayout(False)
        Me.tpgKoszty.ResumeLayout(False)
        Me.tpgRaport.ResumeLayout(False)
        Me.tpgKonfiguracja.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
