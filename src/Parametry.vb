''' <summary>
''' Collector's settings and rates, kept in Baza\Parametry.xml under the program's folder the same
''' way as the register: a DataSet with its schema. Zapisz writes the values back to that file.
''' </summary>
Public Class Parametry

   ''' <summary>
   ''' Holds the whole DataSet read in New, schema included, so that Zapisz can write back the same
   ''' table and keep the columns it does not set, such as KodGUS, as they were read.
   ''' </summary>
   Private dsParametry As New DataSet()
   ''' <summary>
   ''' Built once in New from the folder passed in; Zapisz writes to this same path.
   ''' </summary>
   Private FPathParametry As String

   'Właściwości
   Private FIdentyfikatorPoborcy As String = ""
   Public Property IdentyfikatorPoborcy() As String
      Get
         Return FIdentyfikatorPoborcy
      End Get
      Set(ByVal Value As String)
         FIdentyfikatorPoborcy = Value
      End Set
   End Property

   Private FZaPobranieStawka As Decimal = 0
   Public Property ZaPobranieStawka() As Decimal
      Get
         Return FZaPobranieStawka
      End Get
      Set(ByVal Value As Decimal)
         FZaPobranieStawka = Value
      End Set
   End Property

   Private FZaPobranieMinimalnaKwota As Decimal = 0
   Public Property ZaPobranieMinimalnaKwota() As Decimal
      Get
         Return FZaPobranieMinimalnaKwota
      End Get
      Set(ByVal Value As Decimal)
         FZaPobranieMinimalnaKwota = Value
      End Set
   End Property

   Private FOplataManipulacyjnaStawka As Decimal = 0
   Public Property OplataManipulacyjnaStawka() As Decimal
      Get
         Return FOplataManipulacyjnaStawka
      End Get
      Set(ByVal Value As Decimal)
         FOplataManipulacyjnaStawka = Value
      End Set
   End Property

   Private FOplataManipulacyjnaMinimalnaKwota As Decimal = 0
   Public Property OplataManipulacyjnaMinimalnaKwota() As Decimal
      Get
         Return FOplataManipulacyjnaMinimalnaKwota
      End Get
      Set(ByVal Value As Decimal)
         FOplataManipulacyjnaMinimalnaKwota = Value
      End Set
   End Property

   Private FKosztyUpomnienia As Decimal = 0
   Public Property KosztyUpomnienia() As Decimal
      Get
         Return FKosztyUpomnienia
      End Get
      Set(ByVal Value As Decimal)
         FKosztyUpomnienia = Value
      End Set
   End Property

   ''' <summary>
   ''' Read-only: New loads it from the file, but Zapisz never writes it, so the file keeps whatever
   ''' KodGUS it already holds.
   ''' </summary>
   Private FKodGUS As String = "0000"
   Public ReadOnly Property KodGUS() As String
      Get
         Return FKodGUS
      End Get
   End Property

   ''' <summary>
   ''' Copies the six editable fields into the first row of the Parametry table and rewrites the
   ''' whole file. Like New, it reads and writes only row 0, so the file must hold at least one row.
   ''' </summary>
   Public Sub Zapisz()
      Dim oDataRow As DataRow = dsParametry.Tables("Parametry").Rows(0)
      oDataRow.Item("IdentyfikatorPoborcy") = FIdentyfikatorPoborcy
      oDataRow.Item("ZaPobranieStawka") = FZaPobranieStawka
      oDataRow.Item("ZaPobranieMinimalnaKwota") = FZaPobranieMinimalnaKwota
      oDataRow.Item("OplataManipulacyjnaStawka") = FOplataManipulacyjnaStawka
      oDataRow.Item("OplataManipulacyjnaMinimalnaKwota") = FOplataManipulacyjnaMinimalnaKwota
      oDataRow.Item("KosztyUpomnienia") = FKosztyUpomnienia
      ' WriteSchema keeps the column types in the file, which the ReadSchema read in New needs to
      ' return Decimals again.
      dsParametry.WriteXml(FPathParametry, XmlWriteMode.WriteSchema)
   End Sub

   ''' <summary>
   ''' sPath is the folder that holds Baza. If the file, the Parametry table or its first row is
   ''' missing, ReadXml or Rows(0) throws, so no object is built.
   ''' </summary>
   Public Sub New(ByVal sPath As String)
      FPathParametry = sPath + "\Baza\Parametry.xml"
      ' Reading with the schema gives the rates back as Decimal, whatever the culture.
      dsParametry.ReadXml(FPathParametry, XmlReadMode.ReadSchema)
      ' Each Item is Object and is converted implicitly to the field's type. Only the first row is
      ' used, and any other rows are ignored.
      Dim oDataRow As DataRow = dsParametry.Tables("Parametry").Rows(0)
      FIdentyfikatorPoborcy = oDataRow.Item("IdentyfikatorPoborcy")
      FZaPobranieStawka = oDataRow.Item("ZaPobranieStawka")
      FZaPobranieMinimalnaKwota = oDataRow.Item("ZaPobranieMinimalnaKwota")
      FOplataManipulacyjnaStawka = oDataRow.Item("OplataManipulacyjnaStawka")
      FOplataManipulacyjnaMinimalnaKwota = oDataRow.Item("OplataManipulacyjnaMinimalnaKwota")
      FKosztyUpomnienia = oDataRow.Item("KosztyUpomnienia")
      FKodGUS = oDataRow.Item("KodGUS")
   End Sub

End Class
