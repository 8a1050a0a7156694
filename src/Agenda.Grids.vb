' Sets up how five DataGridViews on the Agenda form look: alternating silver rows, fixed column
' widths looked up by column name, and bottom-centred alignment for columns picked by index. Each
' CarregaGrid method works on one grid alone and shares no state with the others. Because columns
' are looked up by name, each method has effect only once its grid already has those columns. Any
' exception is caught and dropped, so the steps after the failing one are silently skipped.
Imports System.ComponentModel

Partial Public Class Agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods in this partial class with a Handles clause on these
    ''' fields receive events from whatever PrintDocument is assigned to them.
    ''' </summary>
    Private WithEvents m_PrintDocument As System.Drawing.Printing.PrintDocument
    Private WithEvents m_PrintDocument2 As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Lays out dgvAnuncios and is the only method here that also sorts its grid.
    ''' </summary>
    Sub CarregaGrid()
        '''Estabelecer o padrao da grid
        Try
            dgvAnuncios.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            Me.dgvAnuncios.Columns("Data").Width = 80
            Me.dgvAnuncios.Columns("Hor").Width = 50
            Me.dgvAnuncios.Columns("AlaEstaca").Width = 70
            Me.dgvAnuncios.Columns("Organizacao").Width = 150
            Me.dgvAnuncios.Columns("Evento").Width = 450

            ' /ordena por data 
            Me.dgvAnuncios.Sort(Me.dgvAnuncios.Columns(0), ListSortDirection.Ascending)
            ' Alignment is set by position (columns 0 to 3) while widths are set by name, so
            ' reordering the columns changes which ones are centred.
            With dgvAnuncios.Columns(0)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAnuncios.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAnuncios.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvAnuncios.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as CarregaGrid without the sort. Only columns 1 to 3 are aligned, so column 0
    ''' keeps the grid's default alignment.
    ''' </summary>
    Sub CarregaGrid2()
        '''Estabelecer o padrao da grid
        Try
            dgvOrdena.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            Me.dgvOrdena.Columns("Data").Width = 80
            Me.dgvOrdena.Columns("Nome").Width = 210
            Me.dgvOrdena.Columns("Ordenanca").Width = 210
            Me.dgvOrdena.Columns("Por").Width = 110

            With dgvOrdena.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvOrdena.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvOrdena.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for dgvApoio. The named widths total 80+100+250+200 = 630 pixels.
    ''' </summary>
    Sub CarregaGrid3()
        '''Estabelecer o padrao da grid
        Try
            dgvApoio.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            Me.dgvApoio.Columns("Data").Width = 80
            Me.dgvApoio.Columns("Tipo").Width = 100
            Me.dgvApoio.Columns("Nome").Width = 250
            Me.dgvApoio.Columns("Chamado").Width = 200
            With dgvApoio.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvApoio.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvApoio.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors CarregaGrid2 with the same column names but narrower widths: 80+160+190+95 = 525
    ''' pixels against 610 for dgvOrdena.
    ''' </summary>
    Sub CarregaGrid6()
        '''Estabelecer o padrao da grid
        Try
            dgvOrdenaG.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            Me.dgvOrdenaG.Columns("Data").Width = 80
            Me.dgvOrdenaG.Columns("Nome").Width = 160
            Me.dgvOrdenaG.Columns("Ordenanca").Width = 190
            Me.dgvOrdenaG.Columns("Por").Width = 95

            With dgvOrdenaG.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvOrdenaG.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvOrdenaG.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors CarregaGrid3 with narrower widths: 80+100+150+100 = 430 pixels against 630 for
    ''' dgvApoio.
    ''' </summary>
    Sub CarregaGrid7()
        '''Estabelecer o padrao da grid
        Try
            dgvApoioG.AlternatingRowsDefaultCellStyle.BackColor = Color.Silver
            Me.dgvApoioG.Columns("Data").Width = 80
            Me.dgvApoioG.Columns("Tipo").Width = 100
            Me.dgvApoioG.Columns("Nome").Width = 150
            Me.dgvApoioG.Columns("Chamado").Width = 100
            With dgvApoioG.Columns(1)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvApoioG.Columns(2)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
            With dgvApoioG.Columns(3)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSair_Click(sender As System.Object, e As System.EventArgs) Handles btnSair.Click
        ' Close raises FormClosing first, so a handler can still cancel the close.
        Close()
    End Sub
End Class
