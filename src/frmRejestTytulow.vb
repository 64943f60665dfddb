' Loads the register of titles from an XML file and shows it in a DataGrid with ten fixed columns.
' The Load handler does nothing, so a caller must run intDgdRejestrTytylow with a base folder
' before the grid has data. That method stores the sorted view in dvRejestr. Przepisz_Wartosci
' then uses the view's BindingContext position to highlight the current row. This happens right
' after binding and again whenever the grid's current cell changes or it is clicked.
Imports System.XML
Public Class frmRejestTytulow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds Nothing until intDgdRejestrTytylow runs; shared with Przepisz_Wartosci through its
    ''' BindingContext.
    ''' </summary>
    Private dvRejestr As DataView

    Private Sub frmRejestTytulow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' sPath is a folder, e.g. "C:\Dane" reads "C:\Dane\Baza\Rejestr.xml"; ReadSchema applies the
    ''' schema stored in the file, and this read sits outside the Try below.
    ''' </summary>
    Public Sub intDgdRejestrTytylow(ByVal sPath As String)
        Dim ds As New DataSet
        ds.ReadXml(sPath & "\Baza\Rejestr.xml", XmlReadMode.ReadSchema)
        dvRejestr = New DataView(ds.Tables("dtRejestr"))
        ' Rows are ordered ascending by title number, compared according to the column type the
        ' schema gives.
        dvRejestr.Sort = "NrTytuluWykonawczego"


        ' Clearing first lets the method run again without adding a second style with the same
        ' MappingName, which the grid rejects.
        Me.dgdRejestrTytulow.TableStyles.Clear()
        Dim TabStyle As New DataGridTableStyle
        Dim ColStyle1 As New DataGridTextBoxColumn
        Dim ColStyle2 As New DataGridTextBoxColumn
        Dim ColStyle3 As New DataGridTextBoxColumn
        Dim ColStyle4 As New DataGridTextBoxColumn
        Dim ColStyle5 As New DataGridTextBoxColumn
        Dim ColStyle6 As New DataGridTextBoxColumn
        Dim ColStyle7 As New DataGridTextBoxColumn
        Dim ColStyle8 As New DataGridTextBoxColumn
        Dim ColStyle9 As New DataGridTextBoxColumn
        Dim ColStyle10 As New DataGridTextBoxColumn

        Try
            ' Must equal the DataTable name for the grid to apply this style, and each column
            ' MappingName must match a column name.
            TabStyle.MappingName = "dtRejestr"
            With ColStyle1
                .MappingName = "Grupa"
                .HeaderText = "Gr"
                .Width = 24
            End With
            TabStyle.GridColumnStyles.Add(ColStyle1)
            With ColStyle2
                .MappingName = "NrTytuluWykonawczego"
                .HeaderText = "Tytuł"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle2)
            With ColStyle3
                .MappingName = "KwotaPrzypisu"
                .HeaderText = "Kwota"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle3)
            With ColStyle4
                .MappingName = "KwotaOdsetek"
                .HeaderText = "Odsetki"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle4)
            With ColStyle5
                .MappingName = "KosztyUpomnienia"
                .HeaderText = "Upomnienia"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle5)
            With ColStyle6
                .MappingName = "RazemKosztEgzekucyjne"
                .HeaderText = "Koszty"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle6)
            With ColStyle7
                .MappingName = "ZaPobranie"
                .HeaderText = "Pobranie"
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle7)
            With ColStyle8
                .MappingName = "OplataManipulacyjna"
                .HeaderText = "Opł. manipu."
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle8)
            With ColStyle9
                .MappingName = "InneWydatki"
                .HeaderText = "Inne wydat."
                .Width = 86
            End With
            TabStyle.GridColumnStyles.Add(ColStyle9)

            With ColStyle10
                .MappingName = "CzasOperacji"
                .HeaderText = "Data"
                .Width = 70
            End With
            TabStyle.GridColumnStyles.Add(ColStyle10)

            With dgdRejestrTytulow
                .DataSource = dvRejestr
                .TableStyles.Add(TabStyle)
            End With

            ' Right after binding, the position is the first row (0), so that row starts
            ' highlighted.
            Przepisz_Wartosci()

        Catch exc As Exception
            ' Shows the full exception text, including the stack trace.
            MsgBox(exc.ToString, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Przepisz_Wartosci()
        ' With an empty register there is no row at position 0 to select.
        If Me.BindingContext(dvRejestr).Count > 0 Then
            Me.dgdRejestrTytulow.Select(Me.BindingContext(dvRejestr).Position)
        End If
    End Sub

    ''' <summary>
    ''' The position has already moved when these events fire, so the newly current row is
    ''' highlighted.
    ''' </summary>
    Private Sub dgdRejestrTytulow_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgdRejestrTytulow.CurrentCellChanged, dgdRejestrTytulow.Click, dgdRejestrTytulow.DoubleClick
        Przepisz_Wartosci()
    End Sub
End Class
