' Designer-generated half of a document form built on FormDoc: it declares the form's toolbar
' buttons, drop-down menu items, grid columns and a check box, plus two private data fields of
' types DSDich and DichData. It also overrides disposal so that designer-created components are
' released before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDichiarazione
    Inherits FormDoc

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing when the designer registered none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form always receives the same disposing flag, so FormDoc can release its
            ' own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of the partial class bind to these
    ''' controls, and Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents tsbDichiarazioni As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAllegati As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbProdotti As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDuplica As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ComeDichiarazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComePreventivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComeFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStripGrid As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpenRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRigaUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRigaDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbsExportExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopyRows As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbComboDocs As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbInvertiSelezione As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSelDeselAll As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Grid columns are fields so code can address them by name rather than by index, which
    ''' survives column reordering.
    ''' </summary>
    Friend WithEvents Seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEsporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Allegati6CheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes these Private; without WithEvents they raise no handled events and
    ''' stay Nothing until assigned.
    ''' </summary>
    Dim DS As DSDich
    Dim DD As DichData

End Class
