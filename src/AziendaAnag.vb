' Loads the Azienda table through the shared SQLite connection cnnGespre into a typed data table
' when constructed, then exposes fields of its first row as strings, plus a few formatted
' combinations. Fax, Cellulare, Comune, Titolare, TelefonoFull and EmailFull call ReadData again
' before reading, so they reflect the current database. The other getters read the table loaded at
' construction or at the last re-read. Every getter reads row 0, so Azienda must hold at least one
' row.
Imports System.Data.SQLite

Public Class AziendaAnag

    ''' <summary>
    ''' Replaced by each ReadData call, and shared by all the getters.
    ''' </summary>
    Dim dtAz As DSAzienda.AziendaDataTable = Nothing

    Sub New()
        ReadData()
    End Sub

    ''' <summary>
    ''' Opens and closes cnnGespre around the query, and the Finally block closes it even when Fill
    ''' throws. If the open throws, dtAz keeps its previous table. If Fill throws, dtAz is already
    ''' the new table and may be empty.
    ''' </summary>
    Private Sub ReadData()
        Dim cmd As SQLiteCommand
        Dim daAz As New SQLiteDataAdapter

        cmd = New SQLiteCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnGespre
        cmd.CommandText = "SELECT * FROM Azienda"
        Try
            SQLiteConnectionOpen(cnnGespre)

            daAz.SelectCommand = cmd
            dtAz = New DSAzienda.AziendaDataTable
            daAz.Fill(dtAz)

        Catch ex As Exception

            ' The error is shown to the user and swallowed, so callers get no exception from
            ' ReadData itself.
            GeneralMsg(ex.Message)
            Exit Sub
        Finally
            SQLiteConnectionClose(cnnGespre)
            cmd = Nothing
            daAz = Nothing
        End Try
    End Sub

    Public ReadOnly Property DataTable As DSAzienda.AziendaDataTable
        Get
            Return dtAz
        End Get
    End Property

    Public ReadOnly Property Denominazione As String
        Get
            Return dtAz.Rows(0).Item("Denominazione").ToString
        End Get
    End Property

    Public ReadOnly Property Indirizzo As String
        Get
            Return dtAz.Rows(0).Item("Indirizzo").ToString
        End Get
    End Property

    Public ReadOnly Property Citta As String
        Get
            Return dtAz.Rows(0).Item("Citta").ToString
        End Get
    End Property

    Public ReadOnly Property Provincia As String
        Get
            Return dtAz.Rows(0).Item("Provincia").ToString
        End Get
    End Property

    Public ReadOnly Property CAP As String
        Get
            Return dtAz.Rows(0).Item("CAP").ToString
        End Get
    End Property

    Public ReadOnly Property Telefono As String
        Get
            Return dtAz.Rows(0).Item("Telefono").ToString
        End Get
    End Property

    Public ReadOnly Property Email As String
        Get
            Return dtAz.Rows(0).Item("Email").ToString
        End Get
    End Property

    Public ReadOnly Property Fax As String
        Get
            ' Re-queries on every read, at the cost of one query per access.
            ReadData()
            Return dtAz.Rows(0).Item("Fax").ToString
        End Get
    End Property

    Public ReadOnly Property Cellulare As String
        Get
            ReadData()
            Return dtAz.Rows(0).Item("Cellulare").ToString
        End Get
    End Property

    Public ReadOnly Property Comune As String
        Get
            ReadData()
            Return dtAz.Rows(0).Item("Comune").ToString
        End Get
    End Property

    Public ReadOnly Property Titolare As String
        Get
            ReadData()
            Return dtAz.Rows(0).Item("Titolare").ToString
        End Get
    End Property

    Public ReadOnly Property IVA As String
        Get
            Return dtAz.Rows(0).Item("IVA").ToString
        End Get
    End Property

    Public ReadOnly Property CodiceFiscale As String
        Get
            Return dtAz.Rows(0).Item("CodiceFiscale").ToString
        End Get
    End Property

    Public ReadOnly Property IVAFull As String
        Get

            ' Prefixes the raw value, e.g. "P.IVA: 01234567890".
            Return "P.IVA: " & dtAz.Rows(0).Item("IVA").ToString
        End Get
    End Property

    Public ReadOnly Property CodiceFiscaleFull As String
        Get

            Return "Cod.Fisc.: " & dtAz.Rows(0).Item("CodiceFiscale").ToString
        End Get
    End Property

    Public ReadOnly Property IVAeCF As String
        Get

            ' Joins the two labelled getters with a space, e.g. "P.IVA: 123 Cod.Fisc.: ABC".
            Return IVAFull & " " & CodiceFiscaleFull
        End Get
    End Property

    Public ReadOnly Property CittaFull As String
        Get
            Dim ris As String = ""

            ' Builds "CAP Citta (Provincia)", e.g. "00100 Roma (RM)"; empty fields still leave
            ' their spaces and parentheses.
            ris = dtAz.Rows(0).Item("CAP").ToString
            ris = ris & " " & dtAz.Rows(0).Item("Citta").ToString
            ris = ris & " (" & dtAz.Rows(0).Item("Provincia").ToString & ")"

            Return ris
        End Get
    End Property


    Public ReadOnly Property TelefonoFull As String
        Get
            ReadData()
            Dim ris As String = "Tel.: "
            ris = ris & dtAz.Rows(0).Item("Telefono").ToString
            ' The Fax label is always appended, so an empty fax gives "Tel.: 06123 Fax: ".
            ris = ris & " Fax: " & dtAz.Rows(0).Item("Fax").ToString

            Return ris
        End Get
    End Property

    Public ReadOnly Property EmailFull As String
        Get
            Dim ris As String = ""
            ReadData()
            ris = "E-mail: " & dtAz.Rows(0).Item("Email").ToString
            ' Cellulare is added only when its text is non-empty; a DBNull value also gives ""
            ' through ToString, so it is left out as well.
            If dtAz.Rows(0).Item("Cellulare").ToString <> "" Then

                ris = ris & " Cell: " & dtAz.Rows(0).Item("Cellulare").ToString

            End If
            Return ris
        End Get
    End Property

End Class
