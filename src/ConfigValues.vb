' Wraps an AppConfig settings store behind typed getters and setters, and builds file paths and
' report parameters from those settings. Booleans are stored as the integers 1 or 0, and the
' discount/markup values are stored as one pipe-separated string. Directories are either read from
' the store or built from Application.StartupPath. AzParameters joins the company logo file with
' company fields from MainMod.Azienda into the parameter set that reports receive.
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.IO
Imports Microsoft.Reporting.WinForms
Public Class ConfigValues
    'Inizializzazione delle varie directory
    Dim AppCfg As AppConfig
    Public Sub New()
        AppCfg = New AppConfig
    End Sub
    ''' <summary>
    ''' Builds a path in the fixed Reports folder next to the executable, so "X.rdlc" becomes
    ''' StartupPath\Reports\X.rdlc.
    ''' </summary>
    Public Function RepDir(FileName As String) As String
        Return Application.StartupPath & "\Reports\" & FileName
    End Function
    ''' <summary>
    ''' Reading always yields the fixed name Reports, while writing stores the trimmed value under
    ''' the ReportDir key.
    ''' </summary>
    Public Property ReportDir() As String
        Get
            Return "Reports"
        End Get
        Set(ByVal Value As String)
            AppCfg.SetConfigValue("ReportDir", Value.Trim)
        End Set
    End Property
    ''' <summary>
    ''' Yields the default logo path only while that file exists, otherwise an empty string.
    ''' </summary>
    Public ReadOnly Property LogoAzienda() As String
        Get
            Dim LC As String = LogoAziendaDefault
            If File.Exists(LC) Then
                Return LC
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property LogoAziendaDefault As String
        Get
            Return Path.Combine(Application.StartupPath, "DATA", "LogoAzienda.png")
        End Get
    End Property
    Public ReadOnly Property AzParameters As ReportParameter()
        Get
            Dim Par(6) As ReportParameter
            Par(0) = New ReportParameter("AzLogo", "file:///" & LogoAzienda)
            Par(1) = New ReportParameter("AzDenominazione", MainMod.Azienda.Denominazione)
            Par(2) = New ReportParameter("AzIndirizzo", MainMod.Azienda.Indirizzo)
            Par(3) = New ReportParameter("AzCitta", MainMod.Azienda.CittaFull)
            Par(4) = New ReportParameter("AzTelefono", MainMod.Azienda.TelefonoFull)
            Par(5) = New ReportParameter("AzEmail", MainMod.Azienda.EmailFull)
            Par(6) = New ReportParameter("AzIVAeCF", MainMod.Azienda.IVAeCF)
            Return Par
        End Get
    End Property
    ''' <summary>
    ''' With ImageDir set to C:\img and no ImageType stored, FileName "logo" gives C:\img\logo.Gif;
    ''' the extension is taken from the setting, not from FileName.
    ''' </summary>
    Public Function ImgDir(FileName As String) As String
        Return Path.Combine(AppCfg.GetConfigString("ImageDir", ""), FileName & AppCfg.GetConfigString("ImageType", ".Gif"))
    End Function
    Public Property ImageDir() As String
        Get
            Return AppCfg.GetConfigString("ImageDir", "").Trim
        End Get
        Set(ByVal Value As String)
            AppCfg.SetConfigValue("ImageDir", Value.Trim)
        End Set
    End Property
    ''' <summary>
    ''' True is stored as 1 and False as 0, which matches what GetValueBoolean expects.
    ''' </summary>
    Public Sub SetValueBoolean(Key As String, Value As Boolean)
        Dim Val As Integer = 0
        If Value Then
            Val = 1
        Else
            Val = 0
        End If
        AppCfg.SetConfigValue(Key, Val)
    End Sub
    Public Sub SetValueInt(Key As String, Value As Integer)
        AppCfg.SetConfigValue(Key, Value)
    End Sub
    Public Sub SetValueString(Key As String, Value As String)
        AppCfg.SetConfigString(Key, Value)
    End Sub
    ''' <summary>
    ''' The default is mapped to 1 or 0 in the same way, and only a stored 1 reads as True; a stored
    ''' 2 reads as False.
    ''' </summary>
    Public Function GetValueBoolean(Key As String, Optional DefaultValue As Boolean = False) As Boolean
        Dim Val As Integer = 0
        If DefaultValue Then
            Val = 1
        Else
            Val = 0
        End If
        If AppCfg.GetConfigInt(Key, Val) = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function GetValueInt(Key As String, Optional DefaultValue As Integer = 0) As Integer
        Return AppCfg.GetConfigInt(Key, DefaultValue)
    End Function
    Public Function GetValueString(Key As String, Optional DefaultValue As String = "") As String
        Return AppCfg.GetConfigString(Key, DefaultValue)
    End Function
    ''' <summary>
    ''' Stored as pipe-separated decimals. Only the first four positions are filled, and all of them
    ''' are 0 when the key is empty.
    ''' </summary>
    Public Property ScontoRicarico() As Decimal()
        Get
            Dim S(4) As Decimal
            Dim SR(4) As String
            Dim Count As Integer
            Dim SRS As String = ""
            S(1) = 0
            S(2) = 0
            S(3) = 0
            S(4) = 0
            Count = 0
            SRS = AppCfg.GetConfigString("ScontoRicarico", "")
            If SRS <> "" Then
                ' Any non-empty stored value must hold at least four parts, because positions 0 to
                ' 3 are converted without a check; Convert.ToDecimal parses with the current
                ' culture.
                SR = Split(SRS, "|")
                For X As Integer = 0 To 3
                    S(X) = Convert.ToDecimal(SR(X))
                Next
                Count = InStr(Count + 1, SRS, "|")
            End If
            Return S
        End Get
        Set(ByVal Value As Decimal())
            ' Five slots are joined, and the fifth is Nothing, so values 1, 2, 3, 4 are stored as
            ' "1|2|3|4|". Value must hold at least four elements.
            Dim S(4) As String
            For X As Integer = 0 To 3
                S(X) = Convert.ToString(Value(X))
            Next
            Dim SRS As String = String.Join("|", S)
            AppCfg.SetConfigValue("ScontoRicarico", SRS)
        End Set
    End Property
End Class
