''' <summary>
''' Holds the two document kinds as code/label pairs, added in the constructor. Each item's ToString
''' returns the label, so anything that shows an item as text displays Description while Tipo keeps
''' the code.
''' </summary>
Public Class FatturaTipi
    Inherits List(Of FatturaTipo)

    Public Sub New()

        ' 'F' is the same code the invoice list query turns into Fattura; it shows any other code
        ' as Nota di credito.
        Me.Add(New FatturaTipo("F", "Fattura"))
        Me.Add(New FatturaTipo("N", "Nota di credito"))

    End Sub

    Public Class FatturaTipo

        Private mTipo As String = ""
        Private mDescription As String = ""

        Public Sub New(ByVal Tipo As String, ByVal Description As String)

            Me.Tipo = Tipo
            Me.Description = Description

        End Sub


        Public Property Tipo() As String

            Get
                Return mTipo
            End Get

            Set(ByVal value As String)
                mTipo = value
            End Set

        End Property

        Public Property Description() As String

            Get
                Return mDescription
            End Get

            Set(ByVal value As String)
                mDescription = value
            End Set

        End Property

        ''' <summary>
        ''' Returns the label instead of the code, so a text conversion of an item gives its
        ''' Description.
        ''' </summary>
        Public Overrides Function ToString() As String

            Return Description

        End Function

    End Class

End Class
