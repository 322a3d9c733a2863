''' <summary>
''' Typed DataSet of a declaration: the header in Dichiarazioni (table 0) and its products in
''' DichProdotti (table 1). Written by hand with only the members the code uses; column names,
''' types and lengths match the Dichiarazioni and DichProdotti tables of DATA\Gespre.sql.
''' </summary>
Partial Public Class DSDich
    Inherits DataSet

    ''' <summary>
    ''' The two tables are built first and then tied together: the foreign key keeps every product
    ''' pointing at an existing header, and the relation links the same two columns.
    ''' </summary>
    Public Sub New()
        DataSetName = "DSDich"
        Tables.Add(New DichiarazioniDataTable)
        Tables.Add(New DichProdottiDataTable)
        ' A new header's ID (-1, -2 ...) becomes the database ID when the header is saved, and the
        ' cascade carries it to the products before they are saved.
        Dim fkc As New ForeignKeyConstraint("FK_Dichiarazioni_DichProdotti", Dichiarazioni.IDColumn, DichProdotti.idDichiarazioneColumn)
        ' While the DataSet enforces constraints, a product can join DichProdotti only when its
        ' idDichiarazione matches a header ID. The default 0 must therefore be replaced first,
        ' e.g. by -1 for a header just created here.
        DichProdotti.Constraints.Add(fkc)
        ' None keeps AcceptChanges and RejectChanges on a header from spreading to its products,
        ' so each table's changes are accepted or rejected on their own.
        fkc.AcceptRejectRule = AcceptRejectRule.None
        ' Deleting a header row also marks every one of its product rows as deleted.
        fkc.DeleteRule = Rule.Cascade
        fkc.UpdateRule = Rule.Cascade
        ' The last argument is False, so the relation adds no second constraint; fkc already holds
        ' the rules. The relation serves GetChildRows and GetParentRow between a header and its
        ' products.
        Relations.Add(New DataRelation("FK_Dichiarazioni_DichProdotti", Dichiarazioni.IDColumn, DichProdotti.idDichiarazioneColumn, False))
    End Sub

    ' Copy and Clone make the same class through its constructor and keep the typed tables, so
    ' the tables are looked up by name rather than held in fields.
    Public ReadOnly Property Dichiarazioni As DichiarazioniDataTable
        Get
            Return CType(Tables("Dichiarazioni"), DichiarazioniDataTable)
        End Get
    End Property

    Public ReadOnly Property DichProdotti As DichProdottiDataTable
        Get
            Return CType(Tables("DichProdotti"), DichProdottiDataTable)
        End Get
    End Property

    ''' <summary>
    ''' Adds one column per name. Strings get the length and "" as default; other types get the
    ''' default given (Nothing leaves DBNull).
    ''' </summary>
    Friend Shared Sub AddColumns(ByVal dt As DataTable, ByVal type As Type, ByVal maxLength As Integer, ByVal defaultValue As Object, ByVal ParamArray names() As String)
        ' Each name gets its own column with the same type, length and default. A name already
        ' present in the table makes Columns.Add throw.
        For Each name As String In names
            Dim c As DataColumn = dt.Columns.Add(name, type)
            ' MaxLength is set only when positive. Callers pass 0 for Integer, Date, Decimal and
            ' Boolean columns, because the framework accepts a MaxLength only on string columns.
            If maxLength > 0 Then c.MaxLength = maxLength
            ' With "" for strings, 0 for numbers and False for flags, a new row holds no DBNull in
            ' those columns. Data, given Nothing, is the one column here that starts as DBNull.
            If defaultValue IsNot Nothing Then c.DefaultValue = defaultValue
        Next
    End Sub

    ''' <summary>
    ''' ID counts -1, -2 ... for new rows until the database gives the real one.
    ''' </summary>
    Friend Shared Function AddIDColumn(ByVal dt As DataTable) As DataColumn
        ' New rows get -1, -2, -3 ... in creation order. AllowDBNull and Unique make a missing or
        ' repeated ID throw when the row is added, instead of letting it reach the save.
        Dim c As DataColumn = dt.Columns.Add("ID", GetType(Integer))
        c.AutoIncrement = True
        c.AutoIncrementSeed = -1
        c.AutoIncrementStep = -1
        c.AllowDBNull = False
        c.Unique = True
        Return c
    End Function

    Private Shared Sub AddStrings(ByVal dt As DataTable, ByVal maxLength As Integer, ByVal ParamArray names() As String)
        AddColumns(dt, GetType(String), maxLength, "", names)
    End Sub

    Private Shared Sub AddBooleans(ByVal dt As DataTable, ByVal ParamArray names() As String)
        ' Flags default to False, so a new header starts with every box unchecked.
        AddColumns(dt, GetType(Boolean), 0, False, names)
    End Sub

    Public Class DichiarazioniDataTable
        Inherits TypedTableBase(Of DichiarazioniRow)

        Public Sub New()
            TableName = "Dichiarazioni"
            ' The order after ID is the argument order of AddDichiarazioniRow.
            AddIDColumn(Me)
            ' Anno and Numero start at 0. Data alone has no default and stays DBNull until it is
            ' set.
            AddColumns(Me, GetType(Integer), 0, 0, "Anno", "Numero")
            AddColumns(Me, GetType(Date), 0, Nothing, "Data")
            AddStrings(Me, 100, "Committente")
            AddStrings(Me, 50, "TipoImpianto", "UsoEdificio")
            AddStrings(Me, 500, "DescImpianto")
            AddStrings(Me, 50, "ComuneInst")
            AddStrings(Me, 20, "ProvInst")
            AddStrings(Me, 100, "IndirizzoInst")
            AddStrings(Me, 10, "NumeroCivicoInst", "ScalaInst", "PianoInst", "InternoInst")
            AddBooleans(Me, "Dichiarazione1", "Dichiarazione2", "Dichiarazione3", "Dichiarazione4")
            AddStrings(Me, 100, "Rispettato", "Impiego")
            AddBooleans(Me, "Allegati1", "Allegati2", "Allegati3", "Allegati4", "Allegati5", "Allegati6")
            AddStrings(Me, 255, "RiferimentiPrecedenti")
            AddStrings(Me, 500, "AllegatiFacoltativi")
            ' Argument places of AddDichiarazioniRow that no code names.
            AddBooleans(Me, "Libero1", "Libero2")
            AddStrings(Me, 255, "LiberoTesto1", "LiberoTesto2")
            AddBooleans(Me, "Libero3", "Libero4")
            AddBooleans(Me, "StampaCopertina", "StampaModulo", "StampaLegenda", "StampaProdotti")
            AddStrings(Me, 255, "FileAllegato")
            AddStrings(Me, 500, "NotaDich")
            AddColumns(Me, GetType(Integer), 0, 0, "NumCopie")
            ' The customer columns, as long as in the other document headers.
            AddStrings(Me, 100, "Denominazione")
            AddStrings(Me, 50, "Indirizzo", "Citta")
            AddStrings(Me, 20, "Provincia")
            AddStrings(Me, 5, "CAP")
            AddStrings(Me, 50, "Comune")
            AddStrings(Me, 16, "CodiceFiscale")
            AddStrings(Me, 11, "IVA")
            AddStrings(Me, 50, "Telefono", "Cellulare", "Email", "Fax", "Pagamento")
            AddStrings(Me, 500, "Nota")
            ' RifFatture and RifPreventivi come last, so they are the last two arguments of
            ' AddDichiarazioniRow.
            AddStrings(Me, 50, "RifFatture", "RifPreventivi")
        End Sub

        Public ReadOnly Property IDColumn As DataColumn
            Get
                Return Columns("ID")
            End Get
        End Property

        ''' <summary>
        ''' The index is the position in Rows, not the ID. For example, Item(0) is whichever header
        ''' was added or loaded first.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DichiarazioniRow
            Get
                Return CType(Rows(index), DichiarazioniRow)
            End Get
        End Property

        Public Function NewDichiarazioniRow() As DichiarazioniRow
            Return CType(NewRow(), DichiarazioniRow)
        End Function

        ''' <summary>
        ''' Adds a header with the values of every column after ID, in column order; ID gets the
        ''' next negative number.
        ''' </summary>
        Public Function AddDichiarazioniRow(ByVal ParamArray values() As Object) As DichiarazioniRow
            Dim row As DichiarazioniRow = NewDichiarazioniRow()
            ' items has one slot more than values. With 3 values, items(0) stays Nothing and
            ' items(1) to items(3) take them, so values(0) lands in Anno, values(1) in Numero and
            ' values(2) in Data.
            Dim items(values.Length) As Object
            values.CopyTo(items, 1)
            ' A Nothing entry leaves its column as it is, so ID keeps the number
            ' NewDichiarazioniRow gave it. Columns past the end of items keep their defaults, and
            ' more values than there are columns makes the assignment throw.
            row.ItemArray = items
            ' The row joins the table only after all its values are in, so a value that fails its
            ' type or length leaves the table unchanged.
            Rows.Add(row)
            Return row
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DichiarazioniRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DichiarazioniRow)
        End Function
    End Class

    Public Class DichProdottiDataTable
        Inherits TypedTableBase(Of DichProdottiRow)

        Public Sub New()
            TableName = "DichProdotti"
            AddIDColumn(Me)
            AddColumns(Me, GetType(Integer), 0, 0, "idRiga", "idDichiarazione")
            AddStrings(Me, 20, "Codice")
            AddStrings(Me, 100, "Descrizione")
            AddStrings(Me, 500, "Testo")
            AddStrings(Me, 5, "UM")
            ' Qta defaults to 0D, so a product added without a quantity counts none.
            AddColumns(Me, GetType(Decimal), 0, 0D, "Qta")
            ' Grid selection only; the database table has no such column.
            AddBooleans(Me, "Seleziona")
        End Sub

        Public ReadOnly Property idDichiarazioneColumn As DataColumn
            Get
                Return Columns("idDichiarazione")
            End Get
        End Property

        Public Function NewDichProdottiRow() As DichProdottiRow
            Return CType(NewRow(), DichProdottiRow)
        End Function

        Public Sub AddDichProdottiRow(ByVal row As DichProdottiRow)
            ' This is where the foreign key is checked: a row whose idDichiarazione matches no
            ' header is refused.
            Rows.Add(row)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DichProdottiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DichProdottiRow)
        End Function
    End Class

    ''' <summary>
    ''' Only ID, Anno, Numero and StampaProdotti have typed properties here. The other header
    ''' columns are read and written by name through the row's indexer.
    ''' </summary>
    Public Class DichiarazioniRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID As Integer
            Get
                Return CInt(Item("ID"))
            End Get
            Set(ByVal value As Integer)
                Item("ID") = value
            End Set
        End Property

        Public Property Anno As Integer
            Get
                Return CInt(Item("Anno"))
            End Get
            Set(ByVal value As Integer)
                Item("Anno") = value
            End Set
        End Property

        Public Property Numero As Integer
            Get
                Return CInt(Item("Numero"))
            End Get
            Set(ByVal value As Integer)
                Item("Numero") = value
            End Set
        End Property

        Public Property StampaProdotti As Boolean
            Get
                Return CBool(Item("StampaProdotti"))
            End Get
            Set(ByVal value As Boolean)
                Item("StampaProdotti") = value
            End Set
        End Property
    End Class

    Public Class DichProdottiRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Used by the four string getters: a DBNull field reads as "" rather than making CStr
        ''' throw.
        ''' </summary>
        Private Function GetString(ByVal name As String) As String
            Return If(IsNull(name), "", CStr(Item(name)))
        End Function

        Public Property ID As Integer
            Get
                Return CInt(Item("ID"))
            End Get
            Set(ByVal value As Integer)
                Item("ID") = value
            End Set
        End Property

        Public Property idRiga As Integer
            Get
                Return CInt(Item("idRiga"))
            End Get
            Set(ByVal value As Integer)
                Item("idRiga") = value
            End Set
        End Property

        ''' <summary>
        ''' Changing it on a row already in the table is checked by the foreign key, so the new
        ''' value must be an existing header ID.
        ''' </summary>
        Public Property idDichiarazione As Integer
            Get
                Return CInt(Item("idDichiarazione"))
            End Get
            Set(ByVal value As Integer)
                Item("idDichiarazione") = value
            End Set
        End Property

        Public Property Codice As String
            Get
                Return GetString("Codice")
            End Get
            Set(ByVal value As String)
                Item("Codice") = value
            End Set
        End Property

        Public Property Descrizione As String
            Get
                Return GetString("Descrizione")
            End Get
            Set(ByVal value As String)
                Item("Descrizione") = value
            End Set
        End Property

        Public Property Testo As String
            Get
                Return GetString("Testo")
            End Get
            Set(ByVal value As String)
                Item("Testo") = value
            End Set
        End Property

        Public Property UM As String
            Get
                Return GetString("UM")
            End Get
            Set(ByVal value As String)
                Item("UM") = value
            End Set
        End Property

        Public Property Qta As Decimal
            Get
                ' The column is Decimal, so fractional quantities such as 2.5 are kept exactly.
                Return CDec(Item("Qta"))
            End Get
            Set(ByVal value As Decimal)
                Item("Qta") = value
            End Set
        End Property
    End Class

End Class
