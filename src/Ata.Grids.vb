Imports System
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Ata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widths are set by column name, but sorting and alignment use column position, so reordering
    ''' the bound columns changes which column is sorted and centred while the widths still follow
    ''' the names.
    ''' </summary>
    Public Sub CarregaGrid()
        ' A missing column name makes the indexer return Nothing, and the resulting exception ends
        ' the method quietly, so every step after the failing one is skipped.
        Try
            'Seta o Alterna Back Color para Silver
            dgvAnuncios.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            dgvAnuncios.Columns("Data").Width = 80
            dgvAnuncios.Columns("Hor").Width = 50
            dgvAnuncios.Columns("AlaEstaca").Width = 70
            dgvAnuncios.Columns("Organizacao").Width = 150
            ' Widths total 80+50+70+150+420 = 770 pixels, with Evento taking more than half.
            dgvAnuncios.Columns("Evento").Width = 420

            'Ordena o Grid
            dgvAnuncios.Sort(dgvAnuncios.Columns(0), ListSortDirection.Ascending)

            'Centraliza as colunas
            dgvAnuncios.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvAnuncios.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvAnuncios.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvAnuncios.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Column 0 keeps its default alignment here, unlike in CarregaGrid. Widths total
    ''' 80+210+210+110 = 610 pixels.
    ''' </summary>
    Public Sub CarregaGrid2()
        Try
            'Seta o Alterna Back Color para Silver
            dgvOrdena.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            dgvOrdena.Columns("Data").Width = 80
            dgvOrdena.Columns("Nome").Width = 210
            dgvOrdena.Columns("Ordenanca").Width = 210
            dgvOrdena.Columns("Por").Width = 110

            'Centraliza as colunas
            dgvOrdena.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvOrdena.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvOrdena.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Column 0 keeps its default alignment. Widths total 80+100+250+200 = 630 pixels.
    ''' </summary>
    Public Sub CarregaGrid3()
        Try
            'Seta o Alterna Back Color para Silver
            dgvApoio.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            dgvApoio.Columns("Data").Width = 80
            dgvApoio.Columns("Tipo").Width = 100
            dgvApoio.Columns("Nome").Width = 250
            dgvApoio.Columns("Chamado").Width = 200

            'Centraliza as colunas
            dgvApoio.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvApoio.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvApoio.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only this grid gets a date format. "dd/MM/yyyy" puts the day first, and it takes effect only
    ''' when the cell value is a date, not text.
    ''' </summary>
    Public Sub CarregaGrid4()
        Try
            'Seta o Alterna Back Color para Silver
            dgv.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            'Seta o tamanho de cada coluna
            dgv.Columns("Data").Width = 75
            dgv.Columns("Frequencia").Width = 70

            'Pega a coluna DATA e seta para o formato dd/MM/yyyy
            dgv.Columns(0).DefaultCellStyle.Format = ("dd/MM/yyyy")

            'Centraliza as colunas
            dgv.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same widths and alignment as CarregaGrid4, but with Beige alternating rows and no date
    ''' format, so dates show in their default format.
    ''' </summary>
    Public Sub CarregaGrid5()
        Try
            'Seta o Alterna Back Color para Beige
            dgvG.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

            'Redimensiona a largura de cada coluna do Grid
            'Seta o tamanho de cada coluna
            dgvG.Columns("Data").Width = 75
            dgvG.Columns("Frequencia").Width = 70

            'Centraliza as colunas
            dgvG.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvG.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Second-view counterpart of CarregaGrid2 with narrower columns: 80+160+190+95 = 525 pixels
    ''' against 610.
    ''' </summary>
    Public Sub CarregaGrid6()
        Try
            'Seta o Alterna Back Color para Silver
            dgvOrdenaG.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            dgvOrdenaG.Columns("Data").Width = 80
            dgvOrdenaG.Columns("Nome").Width = 160
            dgvOrdenaG.Columns("Ordenanca").Width = 190
            dgvOrdenaG.Columns("Por").Width = 95

            'Centraliza as colunas
            dgvOrdenaG.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvOrdenaG.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvOrdenaG.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Second-view counterpart of CarregaGrid3 with narrower columns: 80+100+150+100 = 430 pixels
    ''' against 630.
    ''' </summary>
    Public Sub CarregaGrid7()
        Try
            'Seta o Alterna Back Color para Silver
            dgvApoioG.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver

            'Redimensiona a largura de cada coluna do Grid
            dgvApoioG.Columns("Data").Width = 80
            dgvApoioG.Columns("Tipo").Width = 100
            dgvApoioG.Columns("Nome").Width = 150
            dgvApoioG.Columns("Chamado").Width = 100

            'Centraliza as colunas
            dgvApoioG.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvApoioG.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            dgvApoioG.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, where a handler can still cancel it.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
