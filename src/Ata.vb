' Declares the fields of the Windows Forms form Ata: its input controls, seven DataTable fields,
' three integer counters and six PrintDocument objects. The constructor builds the controls
' through InitializeComponent. Dispose releases the designer's component container before handing
' off to the base form.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to these controls' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents txtPosludio As System.Windows.Forms.TextBox
    Friend WithEvents txtPreludio As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtQtd As System.Windows.Forms.TextBox
    Friend WithEvents btnConfirma As System.Windows.Forms.Button
    Friend WithEvents CBConferencia As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbTempo1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempo3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtRecepcionista As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtOrdPor As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtTUOrador As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents PicSacerdocio As System.Windows.Forms.PictureBox
    Friend WithEvents cmbSacerdocio As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtAulaSacer As System.Windows.Forms.TextBox
    Friend WithEvents txtUnidade As System.Windows.Forms.TextBox
    Friend WithEvents chkAnun As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These tables are form-level fields, so data loaded into one persists across calls and events
    ''' for as long as the form lives.
    ''' </summary>
    Dim DTAnuncios As DataTable
    Dim DTOrdena As DataTable
    Dim DTApoio As DataTable
    Dim DTAtas As DataTable
    Dim DTAtasG As DataTable
    Dim DTOrdenaG As DataTable
    Dim DTApoioG As DataTable
    ''' <summary>
    ''' paginaAtual starts at 1, while wdados and wLinhas start at 0. All three keep their values
    ''' between calls because they are fields.
    ''' </summary>
    Dim paginaAtual As Int32 = 1
    Dim wdados As Int32 = 0
    Dim wLinhas As Int32 = 0

    ''' <summary>
    ''' Each PrintDocument raises its own events, so every document can have a separate PrintPage
    ''' handler.
    ''' </summary>
    Private WithEvents m_PrintDocument As Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument2 As Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument3 As Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument4 As Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument5 As Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument6 As Drawing.Printing.PrintDocument

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until it runs those
    ''' fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True) and only if a
        ' container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
