Imports System.Reflection

''' <summary>
''' The shared controls: Percentage's combined percentage, the price list's numeric grid column, and the
''' quote row dialog recomputing its total when a percentage changes.
''' </summary>
Public Class ControlsTests

    ''' <summary>
    ''' Runs once, before the first test of this class, so TestEnv.Start is called a single time for
    ''' the whole class.
    ''' </summary>
    Shared Sub New()
        TestEnv.Start()
    End Sub

    <Fact>
    Public Sub UniquePercent_AddsMarkupsWithTheirProduct_TakesItOffForDiscounts()
        Using p As New Percentage
            p.Percentuale1 = 10D
            p.Percentuale2 = 10D
            ' Two 10% markups compound as 1.10 × 1.10 = 1.21, giving 0.21. Two 10% discounts leave
            ' 0.90 × 0.90 = 0.81 of the price, a combined cut of 0.19.
            Assert.Equal(0.21D, p.UniquePercent(Percentage.TypePercentUnion.RECHARGE))
            Assert.Equal(0.19D, p.UniquePercent(Percentage.TypePercentUnion.DISCOUNT))
        End Using
    End Sub

    <Fact>
    Public Sub QuantityTypedInTheGrid_ReachesTheRow_RefusingSignAndLetters()
        Dim dt As New DataTable
        dt.Columns.Add("Qta", GetType(Decimal))
        dt.Rows.Add(1D)
        Using f As New Form, g As New DataGridView
            g.AutoGenerateColumns = False
            Dim col As New TNumEditDataGridViewColumn With {.DataPropertyName = "Qta", .AllowNegative = False, .DecimalLength = 2}
            ' 7 decimals is out of range and throws. The earlier value 2 stays, which the editing
            ' control's MaxDecimalLength later confirms.
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() col.DecimalLength = 7)
            g.Columns.Add(col)
            g.DataSource = dt
            f.Controls.Add(g)
            f.Show()
            ' The grid must be shown, with its events pumped, and have a current cell before
            ' BeginEdit can create the editing control.
            Application.DoEvents()
            g.Focus()
            g.CurrentCell = g.Rows(0).Cells(0)
            Assert.True(g.BeginEdit(True))
            Dim ed As TNumEditDataGridViewEditingControl = Assert.IsType(Of TNumEditDataGridViewEditingControl)(g.EditingControl)
            Assert.Equal(2, ed.MaxDecimalLength)
            Assert.False(ed.AllowNegative)
            ' The minus sign (negatives are off) and the letter are refused. The text becomes
            ' "3.5", which EndEdit writes back to the bound row.
            TypeKeys(ed, "3-a.5")
            Assert.True(g.EndEdit())
            Assert.Equal(3.5D, CDec(dt.Rows(0)("Qta")))
        End Using
    End Sub

    <Fact>
    Public Sub QuoteRow_DiscountOrMarkupChange_RecomputesTheTotal()
        Dim ds As New DSPreventivo
        Dim dr As DSPreventivo.RighePreventiviRow = ds.RighePreventivi.NewRighePreventiviRow
        dr.idRiga = 1 : dr.UM = "N" : dr.Descrizione = "x" : dr.Prezzo = 10D : dr.Qta = 3D : dr.PercIVA = 0D
        dr.Ricarico1 = 0D : dr.Ricarico2 = 0D : dr.Sconto1 = 0D : dr.Sconto2 = 0D : dr.idPreventivo = -1
        Using f As New frmPreventivoRiga(ds.RighePreventivi, dr)
            ' 10 × 3 = 30. A 10% markup gives 33, and a 20% discount on 33 then gives 26.4.
            Assert.Equal(30D, f.dgbTotRigaScontata.AsDecimal)
            f.prcRicarico.Percentuale1 = 10D
            Assert.Equal(33D, f.dgbTotRigaScontata.AsDecimal)
            f.prcSconto.Percentuale1 = 20D
            Assert.Equal(26.4D, f.dgbTotRigaScontata.AsDecimal)
        End Using
    End Sub

    ''' <summary>
    ''' Types as the keyboard would: key down, key press (the character goes in unless refused), key up.
    ''' </summary>
    Private Shared Sub TypeKeys(ctl As TextBox, text As String)
        For Each ch As Char In text
            Dim k As Keys
            Select Case ch
                Case "-"c : k = Keys.OemMinus
                Case "."c : k = Keys.OemPeriod
                ' Keys.D0 to D9 are consecutive, so the offset from "0" picks the digit key.
                ' Letters fall to the next case, where the uppercase code equals Keys.A to Z.
                Case "0"c To "9"c : k = Keys.D0 + (AscW(ch) - AscW("0"c))
                Case Else : k = CType(AscW(Char.ToUpper(ch)), Keys)
            End Select
            Fire(ctl, "OnKeyDown", New KeyEventArgs(k))
            Dim kp As New KeyPressEventArgs(ch)
            Fire(ctl, "OnKeyPress", kp)
            ' A handler that set Handled refused the character. Otherwise it replaces the
            ' selection at the caret, as a real key press would.
            If Not kp.Handled Then ctl.SelectedText = ch
            Fire(ctl, "OnKeyUp", New KeyEventArgs(k))
        Next
    End Sub

    Private Shared Sub Fire(ctl As Control, method As String, e As EventArgs)
        ' The On* methods are protected, so they are found by reflection with the exact argument
        ' type. With no matching overload, GetMethod returns Nothing and Invoke throws
        ' NullReferenceException.
        ctl.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

End Class
