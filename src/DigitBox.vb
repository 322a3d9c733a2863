' A TextBox that accepts only numbers. OnKeyDown decides for each key whether to block it, and
' stores that decision in KeyDownHandled so that OnKeyPress also drops the character. On focus,
' group separators are stripped so that digit counts stay exact. After each key release, '.' and
' ',' both become the decimal separator. On validation, FormatNumber rewrites the text with
' FormatString and picks the fore colour. The As* properties read the value by removing group
' separators from Text and parsing it, and their setters write through FormatNumber. OutOfrange
' compares that value with MinValue and MaxValue.
Imports System.Globalization

''' <summary>
''' Control
''' </summary>
<System.ComponentModel.DefaultBindingProperty("AsDecimal")> _
Public Class DigitBox
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' Captured once in InitLayout and restored by FormatNumber whenever the text is non-negative
    ''' or not numeric, so NegativeForeColor never replaces the designer colour permanently.
    ''' </summary>
    Private mUserForeColor As System.Drawing.Color
    ''' <summary>
    ''' Written by OnKeyDown and read by OnKeyPress for the same keystroke, because e.Handled in
    ''' KeyDown does not stop the character arriving in KeyPress.
    ''' </summary>
    Private KeyDownHandled As Boolean
    ''' <summary>
    ''' True after this class's SelectAll overload runs; OnKeyUp and OnLostFocus clear it, and
    ''' OnClick selects everything only while it is False, so a second click places the caret
    ''' instead of reselecting.
    ''' </summary>
    Private blnSelectAll As Boolean = False
    ''' <summary>
    ''' Both '.' and ',' count as a decimal key whatever the culture, and OnKeyUp later turns either
    ''' one into the culture's decimal separator.
    ''' </summary>
    Private DotComma(1) As Char
    ''' <summary>
    ''' A copy of the current culture's number format, including the user's own overrides. Its
    ''' currency separators are set to the number separators used by parsing and formatting.
    ''' </summary>
    Private nfi As NumberFormatInfo = CreateFormatInfo()

    ''' <summary>
    ''' Cloning gives a writable copy, so setting the currency separators does not touch the shared
    ''' culture object; with ',' as decimal and '.' as group, both currency separators become ','
    ''' and '.' respectively. The field initializer runs per instance, so later culture changes are
    ''' not seen.
    ''' </summary>
    Private Shared Function CreateFormatInfo() As NumberFormatInfo
        Dim info As NumberFormatInfo = CType(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
        info.CurrencyDecimalSeparator = info.NumberDecimalSeparator
        info.CurrencyGroupSeparator = info.NumberGroupSeparator
        Return info
    End Function

    Public Sub New()
        MyBase.New()
        TextAlign = HorizontalAlignment.Right
        NegativeForeColor = Color.Red
        MaxDecimalLength = 0
        MaxIntegerLength = 7
        AllowNegative = False
        ShowThousandSeparator = True
        SelectionOnFocus = True
        DotComma(0) = "."c
        DotComma(1) = ","c
    End Sub

#Region "Dati Del controllo"

    Private mMinValue As Decimal
    <System.ComponentModel.Category("Dati"), _
    System.ComponentModel.DefaultValue(0), _
    System.ComponentModel.Description("Valore minimo accettato testabile con le funzioni outofrange e OutOfRangeMessage")> _
    Public Property MinValue() As Decimal
        Set(ByVal Value As Decimal)
            mMinValue = Value
        End Set
        Get
            Return mMinValue
        End Get
    End Property

    Private mMaxValue As Decimal
    <System.ComponentModel.Category("Dati"), _
    System.ComponentModel.DefaultValue(0), _
    System.ComponentModel.Description("Valore massimo accettato  testabile con le funzioni outofrange e OutOfRangeMessage")> _
    Public Property MaxValue() As Decimal
        Set(ByVal Value As Decimal)
            mMaxValue = Value
        End Set
        Get
            Return mMaxValue
        End Get
    End Property

    Private mFormatString As String
    ''' <summary>
    ''' Rebuilt on every read from the current settings: ShowThousandSeparator True with
    ''' MaxDecimalLength 2 gives "#,0.00", and False with 0 gives "0".
    ''' </summary>
    Private ReadOnly Property FormatString() As String
        Get
            If ShowThousandSeparator Then
                mFormatString = "#,0"
            Else
                mFormatString = "0"
            End If

            If MaxDecimalLength > 0 Then
                mFormatString &= "."
                ' Appends MaxDecimalLength zeros after the point, so 3 turns "#,0." into
                ' "#,0.000"; values of 0 or below add no decimal part.
                mFormatString = mFormatString.PadRight(mFormatString.Length + MaxDecimalLength, "0"c)
            End If

            Return mFormatString
        End Get
    End Property

    Private mAllowNegative As Boolean
    ''' <summary>
    ''' Abilita l'inserimento di valori negativi
    ''' </summary>
    <System.ComponentModel.Category("Comportamento"), _
    System.ComponentModel.DefaultValue("false"), _
    System.ComponentModel.Description("Abilita l'inserimento di valori negativi")> _
    Public Property AllowNegative() As Boolean
        Get
            Return mAllowNegative
        End Get
        Set(ByVal Value As Boolean)
            mAllowNegative = Value
        End Set
    End Property

    Private mShowThousandSeparator As Boolean
    ''' <summary>
    ''' Visualizza i separatori di migliaia nella formattazione del numero
    ''' </summary>
    <System.ComponentModel.Category("Comportamento"), _
    System.ComponentModel.DefaultValue("True"), _
    System.ComponentModel.Description("Visualizza i separatori di migliaia nella formattazione del numero")> _
    Public Property ShowThousandSeparator() As Boolean
        Get
            Return mShowThousandSeparator
        End Get
        Set(ByVal Value As Boolean)
            mShowThousandSeparator = Value
        End Set
    End Property

    Private mMaxDecimalLength As Integer
    ''' <summary>
    ''' definisce il numero totale di digit per la parte decimali
    ''' </summary>
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(0), _
     System.ComponentModel.Description("definisce il numero totale di digit per la parte decimali")> _
    Public Property MaxDecimalLength() As Integer
        Get
            Return mMaxDecimalLength
        End Get
        Set(ByVal Value As Integer)
            mMaxDecimalLength = Value
        End Set
    End Property

    Private mMaxIntegerLength As Integer
    ''' <summary>
    ''' Definisce il numero totale di digit per la parte intera, esclusi i separatori di migliaia
    ''' </summary>
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(7), _
     System.ComponentModel.Description("Definisce il numero totale di digit per la parte intera, esclusi i separatori di migliaia")> _
    Public Property MaxIntegerLength() As Integer
        Get
            Return mMaxIntegerLength
        End Get
        Set(ByVal Value As Integer)
            mMaxIntegerLength = Value
        End Set
    End Property

#End Region

#Region "Colorazione dei numeri negativi"

    Private mNegativeForeColor As System.Drawing.Color
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue("false"), _
     System.ComponentModel.Description("Colore di primo piano se la proprietà AllowNegative è True")> _
     Public Property NegativeForeColor() As System.Drawing.Color
        Get
            Return mNegativeForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            mNegativeForeColor = value
        End Set
    End Property

#End Region

#Region "Selezione sul focus"

    Private mSelectionOnFocus As Boolean
    <System.ComponentModel.Category("Comportamento"), _
     System.ComponentModel.DefaultValue("True"), System.ComponentModel.Description("Seleziona tutto il testo quando il controllo riceve il focus")> _
    Public Property SelectionOnFocus() As Boolean
        Get
            Return mSelectionOnFocus
        End Get
        Set(ByVal Value As Boolean)
            mSelectionOnFocus = Value
        End Set
    End Property

#End Region

#Region "Gestione keyboard del controllo"

    ''' <summary>
    ''' Copies the decision made in OnKeyDown, so a key blocked there also never inserts its
    ''' character.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = KeyDownHandled
        MyBase.OnKeyPress(e)

    End Sub

    ''' <summary>
    ''' Every key outside the listed cases is blocked; digits are checked against the integer and
    ''' decimal limits, and the sign and decimal keys are checked against what the text already
    ''' holds.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim currentPosition As Integer
        e.Handled = False
        ' Reset first so that the previous keystroke's decision cannot leak into this one.
        KeyDownHandled = False

        'blocco della digitazione quando viene premuto Shift
        If e.Modifiers = Keys.Shift Then
            ' Equality means Shift is the only modifier held, which blocks shifted digits that
            ' would type symbols.
            e.Handled = True
            KeyDownHandled = True
            MyBase.OnKeyDown(e)
            Exit Sub
        End If

        Select Case e.KeyCode

            ' Editing and caret keys always pass.
            Case Keys.Back, Keys.Delete, Keys.Right, Keys.Left, Keys.Home, Keys.End
                e.Handled = False
                KeyDownHandled = False

            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9, Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                'Verifico la lunghezza massima del valore

                currentPosition = Text.IndexOf(nfi.CurrencyDecimalSeparator)

                ' currentPosition now marks where the integer part ends; for "123,45" it is 3, and
                ' for "123" it is also 3.
                If currentPosition = -1 Then currentPosition = Text.Length 'Se non trovo il separatore decimale allora imposto la currentposition alla fine della stringa

                If SelectionLength = 0 Then 'non è evidenziato nessun testo
                    ' For empty text this test fails, and the else branch then allows the digit
                    ' because 0 > 1 is false.
                    If Text.Length > 0 And SelectionStart <= currentPosition Then 'Siamo nella parte intera

                        ' The sign is counted as an extra character, so with MaxIntegerLength 7
                        ' both "1234567" and "-1234567" refuse another digit.
                        If Text.Substring(0, 1) = nfi.NegativeSign Then
                            'Numero negativo
                            If Text.Substring(0, currentPosition).Length >= MaxIntegerLength + 1 Then
                                e.Handled = True
                                KeyDownHandled = True
                            End If
                        Else
                            'Numero positivo
                            If Text.Substring(0, currentPosition).Length >= MaxIntegerLength Then
                                e.Handled = True
                                KeyDownHandled = True
                            End If
                        End If
                    Else
                        'Siamo nella parte decimale
                        If Text.Length > currentPosition + 1 Then

                            ' With MaxDecimalLength 2 and "12,34", the substring from index 3 has
                            ' length 2, so a third decimal is refused; in "12," nothing follows
                            ' yet, so the digit is allowed.
                            If Text.Substring(currentPosition + 1, Text.Length - currentPosition - 1).Length >= MaxDecimalLength Then
                                e.Handled = True
                                KeyDownHandled = True
                            End If
                        End If
                    End If
                Else 'c'è del testo selezionato
                    ' With a selection, a digit is blocked only when the selection spans the
                    ' decimal separator and the text that would remain is already MaxIntegerLength
                    ' characters long; other selections are simply replaced.
                    If Me.SelectedText.IndexOf(nfi.CurrencyDecimalSeparator) > -1 Then
                        If Text.Remove(SelectionStart, SelectionLength).Length >= MaxIntegerLength Then
                            e.Handled = True
                            KeyDownHandled = True

                        End If
                    End If
                End If

                'Pulsante più/meno del pad numerico
            Case Keys.OemMinus, Keys.Subtract
                ' An existing '-' may be overtyped only if it is inside the selection; otherwise a
                ' new sign needs AllowNegative and the caret at position 0.
                If Text.IndexOf("-") > -1 Then
                    'Il cursore è all'interno del testo selezionato.. me lo faccia fare
                    If Me.SelectedText.IndexOf("-") = -1 Then
                        e.Handled = True
                        KeyDownHandled = True

                    End If
                Else
                    If AllowNegative Then
                        'Inserimento permesso solo se il cursore è all'inizio della cella
                        If SelectionStart <> 0 Then
                            e.Handled = True
                            KeyDownHandled = True

                        End If
                    Else
                        e.Handled = True
                        KeyDownHandled = True

                    End If
                End If


            Case Keys.OemPeriod, Keys.Decimal, Keys.Oemcomma

                ' A decimal key is refused outright when no decimals are allowed; when a separator
                ' already exists, it is accepted only if the selection contains that separator.
                If MaxDecimalLength > 0 Then
                    If Text.IndexOfAny(DotComma) > -1 Then


                        If Me.SelectedText.IndexOfAny(DotComma) = -1 Then
                            e.Handled = True
                            KeyDownHandled = True

                        End If
                    End If
                Else
                    e.Handled = True
                    KeyDownHandled = True

                End If
            Case Else
                e.Handled = True
                KeyDownHandled = True

        End Select
        ' Called after the decision so KeyDown event handlers see the final e.Handled.
        MyBase.OnKeyDown(e)

    End Sub
#End Region

#Region "Formattazione del DigitBox"
    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
        ' Written through MyBase.Text, which skips the design-mode filter in the Text override.
        MyBase.Text = FormatNumber(Text)
        MyBase.OnValidated(e)

    End Sub

    ''' <summary>
    ''' Metodo che formatta in base al valore specificato
    ''' </summary>
    Private Function FormatNumber(ByVal NumberToFormat As Object) As String
        ' The number is parsed as Double with the current culture and then formatted; with
        ' "#,0.00" under a culture using ',' for decimals, "1234,5" becomes "1.234,50". Any text
        ' that is not numeric, empty text included, becomes "0".
        If IsNumeric(NumberToFormat) Then
            Dim CurrentNumber As Double = Double.Parse(NumberToFormat.ToString)
            If CurrentNumber < 0 Then
                ' The colour changes only here, so a negative value turns red on validation or on
                ' a setter call, not while it is typed.
                Me.ForeColor = NegativeForeColor
            Else
                Me.ForeColor = mUserForeColor
            End If
            NumberToFormat = Format(CurrentNumber, FormatString)
        Else
            Me.ForeColor = mUserForeColor
            NumberToFormat = "0"
        End If
        Return NumberToFormat.ToString
    End Function

#End Region

#Region "Validazione dei dati"

    ''' <summary>
    ''' With MinValue 1 and MaxValue 100, "150" is out of range, and so is empty text, because
    ''' AsDecimal then returns 0.
    ''' </summary>
    Public ReadOnly Property OutOfrange() As Boolean
        Get
            'Non faccio il controllo sull'intervallo se il minimo e il massimo sono settati a zero
            If MinValue = 0 And MaxValue = 0 Then Return False
            ' AsDecimal parses Text, and Decimal.Parse throws on text that is not numeric, so such
            ' text is reported as out of range first.
            Dim ParsedValue As Decimal
            If Text <> String.Empty AndAlso Not Decimal.TryParse(Text.Replace(nfi.CurrencyGroupSeparator, String.Empty), ParsedValue) Then Return True
            If AsDecimal < MinValue Or AsDecimal > MaxValue Then Return True
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Controlla che il valore sia compreso tra il massimo e il minimo. Compatibile con ErrorProvider control
    ''' </summary>
    ''' <param name="FieldName"></param>
    Public Function OutOfRangeMessage(ByVal FieldName As String) As Boolean

        ' Shows the allowed range to the user and returns True, so a Validating handler can use
        ' the result to cancel.
        If OutOfrange Then
            MessageBox.Show(String.Format("Valore {0} non consentito. {1} Valori ammessi da {2} a {3}.", _
                                      FieldName, vbCrLf, MinValue, MaxValue), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        Return False

    End Function

#End Region

    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            ' Only in the designer are non-numeric values, or negative values when AllowNegative
            ' is False, replaced by "0"; at run time every assignment passes through unchanged.
            If Me.DesignMode Then
                'Controllo che il valore inserito sia numerico e che sia maggiore o uguale a zero
                If IsNumeric(Value) Then

                    If Double.Parse(Value) < 0 And Not AllowNegative Then
                        MyBase.Text = "0"
                    Else
                        MyBase.Text = Value
                    End If
                Else
                    MyBase.Text = "0"
                End If
            Else
                MyBase.Text = Value
            End If
        End Set
    End Property

#Region "Proprieta pubbliche per la restituzione del valore"

    ''' <summary>
    ''' Il valore del control in formato int32
    ''' </summary>
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(0), _
     System.ComponentModel.Description("Valore numerico del controllo in formato int32"), _
     System.ComponentModel.Browsable(False)> _
    Public Property AsInt32() As Int32
        Get
            If Text <> String.Empty Then
                'Leggo il valore senza separatori di migliaia
                Dim CurrentValue As String = ""
                ' Group separators must go before parsing, because the formatted text carries them
                ' after validation.
                CurrentValue = Text.Replace(nfi.CurrencyGroupSeparator, String.Empty)
                If CurrentValue.IndexOf(nfi.CurrencyDecimalSeparator) > -1 Then
                    'Decimali inseriti.. tronco!
                    CurrentValue = CurrentValue.Substring(0, CurrentValue.IndexOf(nfi.CurrencyDecimalSeparator))
                End If
                If CurrentValue = String.Empty Then Return 0
                Return Convert.ToInt32(CurrentValue)
            End If
            ' Nothing converts to 0 for Int32, so empty text reads as 0.
            Return Nothing
        End Get
        Set(ByVal Value As Int32)
            ' Formatting here also updates ForeColor for negative values.
            Text = FormatNumber(Value)
        End Set
    End Property

    ''' <summary>
    ''' Preleva la property come valore <see cref="System.Double"/>
    ''' </summary>
    ''' <value>opzionale</value>
    ''' <returns>double</returns>
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(0), _
     System.ComponentModel.Description("Valore numerico del controllo in formato Double"), _
     System.ComponentModel.Browsable(False)> _
    Public Property AsDouble() As Double
        Get
            ' Parsing uses the current culture; empty text gives 0, and text that is not numeric
            ' makes Double.Parse throw.
            If Text <> String.Empty Then
                'Leggo il valore senza separatori di migliaia
                Return Double.Parse(Text.Replace(nfi.CurrencyGroupSeparator, String.Empty))
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Double)
            Text = FormatNumber(Value)


        End Set
    End Property

    ''' <summary>
    ''' Preleva la property come valore <see cref="System.Decimal"/>
    ''' </summary>
    ''' <returns>decimal</returns>
    <System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(0), _
     System.ComponentModel.Description("Valore numerico del controllo in formato Decimal"), _
     System.ComponentModel.Browsable(False)> _
    Public Property AsDecimal() As Decimal
        Get
            ' This is the binding property named in DefaultBindingProperty; empty text yields 0
            ' through Nothing.
            If Text <> String.Empty Then
                'Leggo il valore senza separatori di migliaia
                Return Decimal.Parse(Text.Replace(nfi.CurrencyGroupSeparator, String.Empty))
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
            Text = FormatNumber(Value)
        End Set
    End Property

    ''' <summary>
    ''' Preleva la property come valore <see cref="System.Object"/>. Utile per passare valori da un campo database Null.
    ''' </summary>
    <System.ComponentModel.Description("Valore numerico del controllo in formato Object. Utile per passare valori da un campo database Null."), _
     System.ComponentModel.Category("Aspetto"), _
     System.ComponentModel.DefaultValue(0), _
     System.ComponentModel.Browsable(False)> _
    Public Property AsObject() As Object
        Get
            ' The getter returns a boxed Decimal, or an Integer 0 when the text is empty.
            If Text <> String.Empty Then
                'Leggo il valore senza separatori di migliaia
                Return Decimal.Parse(Text.Replace(nfi.CurrencyGroupSeparator, String.Empty))
            End If
            Return 0
        End Get
        Set(ByVal Value As Object)
            ' A database null and any other non-numeric value both become the plain "0", without
            ' going through FormatNumber.
            If IsDBNull(Value) Then
                Text = "0"
            Else
                If IsNumeric(Value) Then
                    Text = FormatNumber(Value)
                Else
                    Text = "0"
                End If

            End If
        End Set
    End Property

#End Region

#Region "Rimozione di tutto il testo al click"


    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Assigning Text moves the caret, so the position is saved here and restored afterwards.
        Dim Pos As Integer = SelectionStart

        Text = Text.Replace(",", nfi.CurrencyDecimalSeparator)
        ' Both replacements run after every key release, so in a culture with ',' for decimals,
        ' typing "12.5" ends up as "12,5".
        Text = Text.Replace(".", nfi.CurrencyDecimalSeparator)
        SelectionStart = Pos
        ' Cleared so that the next click selects the whole text again.
        blnSelectAll = False
        MyBase.OnKeyUp(e)

    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        ' Removing group separators keeps the length checks in OnKeyDown counting digits only.
        Text = Text.Replace(nfi.CurrencyGroupSeparator, "")
        ' The base SelectAll leaves blnSelectAll False, so the click that gave focus still selects
        ' all through OnClick.
        If SelectionOnFocus Then MyBase.SelectAll()
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        If SelectionOnFocus = True Then
            If blnSelectAll = False Then SelectAll()

        End If

        MyBase.OnClick(e)

    End Sub

#End Region

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'DigitBox
        '
        Me.ResumeLayout(False)

    End Sub

    Overloads Sub SelectAll()
        ' This hides the base SelectAll and records the selection in the flag that OnClick checks.
        MyBase.SelectAll()
        blnSelectAll = True

    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        blnSelectAll = False
        MyBase.OnLostFocus(e)
    End Sub
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' Read here, after the designer has set ForeColor, so the colour chosen by the user is the
        ' one FormatNumber restores.
        mUserForeColor = Me.ForeColor
    End Sub
End Class
