' Once the user confirms, writes the unit, number, type initial and stake number as four
' CRLF-terminated lines to a text file beside the executable, then closes the form.
Imports System.IO
Public Class UnidadeCfg
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Dim resp As Integer = MessageBox.Show("Confirma os Dados? ", "Registro de Unidades", MessageBoxButtons.YesNo)

        If resp = DialogResult.Yes Then
            Dim strConfig As String = ""
            Dim sw As StreamWriter

            ' This StreamWriter overload replaces any earlier file contents.
            sw = New StreamWriter(Application.StartupPath & "\BeltaToCfg.txt")

            strConfig &= txtUnidade.Text & vbCrLf
            strConfig &= txtNumero.Text & vbCrLf
            ' Only the type's first character is stored.
            strConfig &= cmbTipo.Text.Substring(0, 1) & vbCrLf
            strConfig &= txtNumEstaca.Text & vbCrLf

            sw.Write(strConfig)
            sw.Close()

            Close()

        End If

    End Sub

    Private Sub UnidadeCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects the first type so the saved type initial starts from a chosen item.
        cmbTipo.SelectedIndex = 0

    End Sub
End Class
