' Holds the menu form's extra state: toolbar controls for a search filter, north/east coordinates,
' a radius and two description strings; two print documents with preview and page-setup dialogs;
' and the culture's decimal separator. The constructor builds the designer controls first, then
' creates three child forms. Dispose releases the designer components before the base form.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Xml.Serialization


Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private ReadOnly dirProgramma As String = Application.StartupPath

    ''' <summary>
    ''' Fields declared without an As clause get no inferred type, so this one and the other
    ''' ToolStripTextBox fields are typed Object.
    ''' </summary>
    Private ReadOnly FiltriToolStripComboBox = New ToolStripComboBox("ValoreRicercaOggetto")

    Private ReadOnly CoordXToolStripLabel As New ToolStripLabel With {.Name = "CoordXToolStripLabel", .Text = "Nord (X)"}
    Private ReadOnly CoordXToolStripText = New ToolStripTextBox("FattoreX")
    Private ReadOnly CoordYToolStripLabel As New ToolStripLabel With {.Name = "CoordYToolStripLabel", .Text = "Est (Y)"}
    Private ReadOnly StringaDescrizionePlaText = New ToolStripTextBox("StringaDescPla")
    Private ReadOnly StringaDescrizioneAltText = New ToolStripTextBox("StringaDescAlt")
    Private ReadOnly CoordYToolStripText = New ToolStripTextBox("FattoreY")
    Private ReadOnly LatoQToolStripLabel As New ToolStripLabel With {.Name = "LatoQToolStripLabel", .Text = "Raggio"}
    Private ReadOnly LatoQToolStriptext = New ToolStripTextBox("LatoQ")
    Dim TipoRicerca As String = ""
    Friend WithEvents TabellaMisurate As New Printing.PrintDocument
    Friend WithEvents TabellaFiduciali As New Printing.PrintDocument
    Private ReadOnly PrintPreviewDialog1 As New PrintPreviewDialog
    Private ReadOnly PageSetupDialog1 As New PageSetupDialog
    ''' <summary>
    ''' Read once when the form is built, for example "," under an Italian culture or "." under
    ''' en-US; a later culture change is not picked up.
    ''' </summary>
    Private ReadOnly sep As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Dim elencopunti As String = ""

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent runs first, so the designer controls exist before the child forms
        ' are created.
        mFrmPreferenze = New FrmPreferenze
        mFrmTolleranza = New FrmTolleranza
        mFrmProvComuni = New FrmProvComuni
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
