' Declares part of a Windows Forms form: its text boxes, labels, date picker, combo box, radio
' button, check boxes, button, and print preview and page setup dialogs, plus five DataTable
' fields and three integer counters. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before the base form
' cleans itself up.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAssunto As System.Windows.Forms.TextBox
    Friend WithEvents txtPosludio As System.Windows.Forms.TextBox
    Friend WithEvents txtPreludio As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtPianista As System.Windows.Forms.TextBox
    Friend WithEvents txtRegente As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents dtpDtApoio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTema As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSessao As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbTempo6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtT6Orador As System.Windows.Forms.TextBox
    Friend WithEvents txt6Orador As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents btnApoioAge As System.Windows.Forms.Button
    Friend WithEvents txtDoutrina As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAla As CheckBox

    ''' <summary>
    ''' All five fields share the DataTable type through one As clause and start as Nothing, so each
    ''' must be assigned before it is read.
    ''' </summary>
    Dim DTAnuncios, DTOrdena, DTApoio, DTOrdenaG, DTApoioG As DataTable
    ''' <summary>
    ''' This counter starts at 1 while the two below start at 0; as form-level fields, all three
    ''' keep their values between event calls.
    ''' </summary>
    Dim paginaAtual As Integer = 1
    Dim wdados As Integer = 0
    Dim wLinhas As Integer = 0


    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents control field exists before any other
    ''' code uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needed a container, so the check
        ' avoids calling Dispose on Nothing; when disposing is False, only the base cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in both cases, so the form's own resources are released whatever the value of
        ' disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
