''' <summary>
''' Typed DataSet of the price list tab and of its prints (Listino1/Listino2/Articolo reports).
''' Written by hand: only the members the program uses.
''' </summary>
Public Class DSListino
    Inherits DataSet

    ''' <summary>
    ''' The table made in New. Listino returns this field rather than looking the table up by name.
    ''' </summary>
    Private ReadOnly tableListino As ListinoDataTable

    Public Sub New()
        DataSetName = "DSListino"
        tableListino = New ListinoDataTable
        Tables.Add(tableListino)
    End Sub

    Public ReadOnly Property Listino As ListinoDataTable
        Get
            Return tableListino
        End Get
    End Property

    ''' <summary>
    ''' This is a plain DataTable subclass, yet its rows are still ListinoRow through
    ''' NewRowFromBuilder. That is what lets AddListinoRow cast the result of NewRow.
    ''' </summary>
    Public Class ListinoDataTable
        Inherits DataTable

        Public Sub New()
            TableName = "Listino"
            ' The columns of ListinoData's select, then those of the tab (selection, quantity, thumbnail).
            Columns.Add("Codice", GetType(String))
            Columns.Add("Descrizione", GetType(String))
            Columns.Add("Prezzo", GetType(Decimal))
            Columns.Add("Ricalcolato", GetType(Decimal))
            Columns.Add("Categoria", GetType(String))
            Columns.Add("Immagine", GetType(String))
            Columns.Add("UM", GetType(String))
            Columns.Add("PercIVA", GetType(Decimal))
            Columns.Add("Foto", GetType(Byte()))
            ' Only Seleziona, Qta and the four Sconto and Ricarico columns have defaults. A new
            ' row starts unselected, with quantity 1 and those four at 0, while every other column
            ' stays DBNull until set.
            Columns.Add("Seleziona", GetType(Boolean)).DefaultValue = False
            Columns.Add("Qta", GetType(Decimal)).DefaultValue = 1D
            Columns.Add("CodFornitore", GetType(String))
            Columns.Add("Testo", GetType(String))
            For Each c As String In New String() {"Sconto1", "Sconto2", "Ricarico1", "Ricarico2"}
                Columns.Add(c, GetType(Decimal)).DefaultValue = 0D
            Next
        End Sub

        Public Function AddListinoRow(ByVal Codice As String, ByVal Descrizione As String, ByVal Prezzo As Decimal, _
                                      ByVal Ricalcolato As Decimal, ByVal Categoria As String, ByVal Immagine As String, _
                                      ByVal UM As String, ByVal PercIVA As Decimal, ByVal Foto As Byte(), _
                                      ByVal Seleziona As Boolean, ByVal Qta As Decimal, ByVal CodFornitore As String) As ListinoRow
            ' Twelve of the seventeen columns are set here. Testo keeps DBNull, and the Sconto and
            ' Ricarico columns keep 0.
            Dim r As ListinoRow = DirectCast(NewRow(), ListinoRow)
            r("Codice") = Codice : r("Descrizione") = Descrizione : r("Prezzo") = Prezzo
            r("Ricalcolato") = Ricalcolato : r("Categoria") = Categoria : r("Immagine") = Immagine
            ' Foto is set through its property, so a Nothing argument is stored as DBNull.
            r("UM") = UM : r("PercIVA") = PercIVA : r.Foto = Foto
            r.Seleziona = Seleziona : r("Qta") = Qta : r("CodFornitore") = CodFornitore
            Rows.Add(r)
            Return r
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ListinoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ListinoRow)
        End Function

        ''' <summary>
        ''' Clone and Copy create the new table through this method, so their result is a
        ''' ListinoDataTable too.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New ListinoDataTable
        End Function
    End Class

    Public Class ListinoRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' CStr throws on DBNull and Immagine has no default, so call IsImmagineNull first.
        ''' </summary>
        Public ReadOnly Property Immagine As String
            Get
                Return CStr(Me("Immagine"))
            End Get
        End Property

        Public Function IsImmagineNull() As Boolean
            Return IsNull("Immagine")
        End Function

        Public Property Foto As Byte()
            Get
                ' TryCast turns a DBNull field into Nothing, so a row without a picture reads as
                ' Nothing.
                Return TryCast(Me("Foto"), Byte())
            End Get
            Set(ByVal value As Byte())
                Me("Foto") = If(value Is Nothing, CObj(DBNull.Value), value)
            End Set
        End Property

        Public Property Seleziona As Boolean
            Get
                ' Seleziona defaults to False, so a new row reads as not selected.
                Return CBool(Me("Seleziona"))
            End Get
            Set(ByVal value As Boolean)
                Me("Seleziona") = value
            End Set
        End Property
    End Class
End Class
