''' <summary>
''' Typed DataSet of the customer list (table Clienti of DATA\Gespre.sql). Written by hand with
''' only the members the code uses.
''' </summary>
Partial Public Class DSClienti
    Inherits DataSet

    ''' <summary>
    ''' Every row this table creates, whether through NewClientiRow or a data adapter's Fill, is a
    ''' ClientiRow. That is because of NewRowFromBuilder and GetRowType below, so the cast in
    ''' NewClientiRow holds.
    ''' </summary>
    Public Class ClientiDataTable
        Inherits TypedTableBase(Of ClientiRow)

        Public Sub New()
            TableName = "Clienti"
            ' The ID column is non-null, unique and auto-numbered -1, -2 ..., so a row has an ID
            ' from the moment NewClientiRow creates it. Rows loaded from the database keep the IDs
            ' they are read with.
            DSDich.AddIDColumn(Me)
            ' The lengths are those of the document headers' customer columns, which the
            ' customer's values are copied into. New rows start with "" in every field.
            AddStrings(100, "Denominazione")
            AddStrings(50, "Indirizzo", "Citta")
            AddStrings(20, "Provincia")
            AddStrings(5, "CAP")
            AddStrings(50, "Comune")
            AddStrings(16, "CodiceFiscale")
            AddStrings(11, "IVA")
            AddStrings(50, "Telefono", "Cellulare", "Email", "Fax", "Pagamento")
            AddStrings(500, "Nota")
        End Sub

        ''' <summary>
        ''' Every customer column but ID is a string with "" as default. Assigning a value longer
        ''' than maxLength throws, e.g. a 17-character value into the 16-long CodiceFiscale column.
        ''' That is why these lengths must not be shorter than the header columns the values come
        ''' from.
        ''' </summary>
        Private Sub AddStrings(ByVal maxLength As Integer, ByVal ParamArray names() As String)
            DSDich.AddColumns(Me, GetType(String), maxLength, "", names)
        End Sub

        ''' <summary>
        ''' Looked up by name on each call rather than held in a field. Denominazione is also the
        ''' column DataCliente sorts the list by when it loads it.
        ''' </summary>
        Public ReadOnly Property DenominazioneColumn As DataColumn
            Get
                Return Columns("Denominazione")
            End Get
        End Property

        Public Function NewClientiRow() As ClientiRow
            Return CType(NewRow(), ClientiRow)
        End Function

        ''' <summary>
        ''' Rows.Add checks the row against the table's constraints. A row whose ID is already
        ''' present is refused by the unique ID column.
        ''' </summary>
        Public Sub AddClientiRow(ByVal row As ClientiRow)
            Rows.Add(row)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ClientiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ClientiRow)
        End Function
    End Class

    ''' <summary>
    ''' String getters go through Text, so a DBNull field reads as "" instead of making CStr throw.
    ''' Setters store the value as given, subject to the column's MaxLength.
    ''' </summary>
    Public Class ClientiRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID As Integer
            Get
                ' CInt does not meet DBNull here, because AddIDColumn makes the ID column
                ' non-null.
                Return CInt(Item("ID"))
            End Get
            Set(ByVal value As Integer)
                Item("ID") = value
            End Set
        End Property

        Public Property Denominazione As String
            Get
                Return Text("Denominazione")
            End Get
            Set(ByVal value As String)
                Item("Denominazione") = value
            End Set
        End Property
        Public Property Indirizzo As String
            Get
                Return Text("Indirizzo")
            End Get
            Set(ByVal value As String)
                Item("Indirizzo") = value
            End Set
        End Property
        Public Property Citta As String
            Get
                Return Text("Citta")
            End Get
            Set(ByVal value As String)
                Item("Citta") = value
            End Set
        End Property
        Public Property Provincia As String
            Get
                Return Text("Provincia")
            End Get
            Set(ByVal value As String)
                Item("Provincia") = value
            End Set
        End Property
        Public Property CAP As String
            Get
                Return Text("CAP")
            End Get
            Set(ByVal value As String)
                Item("CAP") = value
            End Set
        End Property
        Public Property Comune As String
            Get
                Return Text("Comune")
            End Get
            Set(ByVal value As String)
                Item("Comune") = value
            End Set
        End Property
        Public Property CodiceFiscale As String
            Get
                Return Text("CodiceFiscale")
            End Get
            Set(ByVal value As String)
                Item("CodiceFiscale") = value
            End Set
        End Property
        Public Property IVA As String
            Get
                Return Text("IVA")
            End Get
            Set(ByVal value As String)
                Item("IVA") = value
            End Set
        End Property
        Public Property Telefono As String
            Get
                Return Text("Telefono")
            End Get
            Set(ByVal value As String)
                Item("Telefono") = value
            End Set
        End Property
        Public Property Cellulare As String
            Get
                Return Text("Cellulare")
            End Get
            Set(ByVal value As String)
                Item("Cellulare") = value
            End Set
        End Property
        Public Property Email As String
            Get
                Return Text("Email")
            End Get
            Set(ByVal value As String)
                Item("Email") = value
            End Set
        End Property
        Public Property Fax As String
            Get
                Return Text("Fax")
            End Get
            Set(ByVal value As String)
                Item("Fax") = value
            End Set
        End Property
        Public Property Pagamento As String
            Get
                Return Text("Pagamento")
            End Get
            Set(ByVal value As String)
                Item("Pagamento") = value
            End Set
        End Property
        Public Property Nota As String
            Get
                Return Text("Nota")
            End Get
            Set(ByVal value As String)
                Item("Nota") = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull is true both for a NULL loaded from the database and for a field set to DBNull.
        ''' For example, a customer stored without a Fax reads as "" here, while a new row already
        ''' holds "" by default.
        ''' </summary>
        Private Function Text(ByVal column As String) As String
            Return If(IsNull(column), "", CStr(Item(column)))
        End Function
    End Class

End Class
