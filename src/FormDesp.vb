' Collects the details of a payment request (an advance or an expense reimbursement) and prints
' them as a form through page setup and print preview. The print button normalises and checks the
' amount text, creates a new PrintDocument and hands it to both dialogs. The preview then raises
' PrintPage, which draws two identical copies of the form on one page, followed by fixed guidance
' text. The drawing reads this form's controls and two labels of Form1 at print time, so edits
' made before previewing are what appear. The amount in words comes from NumeroToExtenso, which
' splits reais from centavos and builds the text through the recursive getInteger and getDecimal.
Imports System.Drawing.Printing

Public Class FormDesp
    ''' <summary>
    ''' Holds the amount in words produced during the last PrintPage run; it is only written and
    ''' read inside that handler.
    ''' </summary>
    Dim wValorExtenso As String = ""
    ''' <summary>
    ''' Declared WithEvents so the PrintPage handler below follows whatever document is assigned
    ''' here; each print click assigns a new one and moves the handler to it.
    ''' </summary>
    Private WithEvents m_PrintDocument As PrintDocument

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index 0 needs each of the three combo boxes to hold at least one item when the form loads,
    ''' otherwise setting SelectedIndex throws.
    ''' </summary>
    Private Sub FormDesp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbAlaEstaca.SelectedIndex = 0
        cmbOrganizacao.SelectedIndex = 0
        cmbTCta.SelectedIndex = 0
        ' RadioButton1 checked selects the advance wording and icon in PrintPage; otherwise the
        ' reimbursement ones are printed.
        RadioButton1.Checked = True
        ' The Double literal is converted to the string "0", so the amount starts as a value
        ' IsNumeric accepts.
        txtValor.Text = 0.0
    End Sub

    Private Sub btnImpre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpre.Click

        ' A dot becomes the decimal comma when the text has no comma (a dot beside a comma
        ' groups thousands) before CDec and FormatCurrency read it with the current culture.
        If InStr(txtValor.Text, ",") = 0 Then txtValor.Text = Replace(txtValor.Text, ".", ",")
        ' IsNumeric here, and later CDec and FormatCurrency, all parse with the current culture;
        ' text that fails stops here, before a new print document is created.
        If Not IsNumeric(txtValor.Text) Then MsgBox("Valor inválido!") : Exit Sub
        ' The answer is only compared with DialogResult.Yes, and either answer leads to the same
        ' page setup and preview; the branches differ only in which dialog receives the document
        ' first.
        Dim wResposta As Integer = MessageBox.Show("Confirma Impressão do Formulário? ", "Formulário de Despesas", MessageBoxButtons.YesNo)
        If wResposta = DialogResult.Yes Then
            ''Evento de impressão 
            m_PrintDocument = New PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            ' The page setup result is not checked, so the preview opens whether the user accepts
            ' or cancels; accepted changes land in the document settings the preview uses.
            PageSetupDialog1.ShowDialog()
            PrintPreviewDialog1.Document = m_PrintDocument
            ' The preview renders by raising PrintPage on the document, and printing from the
            ' preview raises it again, so the form is redrawn from the current control values each
            ' time.
            PrintPreviewDialog1.ShowDialog()
        Else
            m_PrintDocument = New PrintDocument()
            PrintPreviewDialog1.Text = "Vizualizando Impressão"
            m_PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = m_PrintDocument
            PageSetupDialog1.Document = m_PrintDocument
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.ShowDialog()
            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Draws everything at fixed page coordinates rather than from the page margins, except for the
    ''' right edge. The upper copy spans y 25 to 450 and a separator line sits at 500. The lower
    ''' copy repeats each item 490 units further down (25 becomes 515, the box 160–270 becomes
    ''' 650–760), so a change to one copy must be mirrored in the other. Guidance text follows the
    ''' line at 960, and a single page is produced.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage

        Dim objFont As Font, objFont2 As Font
        Dim objFonttitulo As Font, objFontGrande As Font
        Dim linecount As Integer
        Dim npos As Int32

        '' Padrão para Impressão
        Dim nMargem As Single = 0
        Dim pMargem As Single = 0
        Dim esquerda As Single, direita As Single
        Dim topo As Single
        Dim inferior As Single

        linecount = 0
        npos = 0
        esquerda = e.MarginBounds.Left

        topo = e.MarginBounds.Top + 100

        ' direita, the right margin less 10, is the right edge of every box and horizontal line;
        ' esquerda is reset to 20 below, so left positions ignore the page margins.
        direita = e.MarginBounds.Right - 10
        inferior = e.MarginBounds.Bottom

        '' usada em alguns rabiscos
        Dim caneta As New System.Drawing.Pen(System.Drawing.Color.Black, 1)
        '' Margem usada na impressão

        esquerda = 20
        ' Bold 9 pt carries the combo values, the date, the amount in words and the fixed notices;
        ' plain 9 pt (Fnormal) carries the labels, the description and the bank details; bold 12
        ' pt carries the title and the currency amount.
        objFont = New Font("Tahoma", 9, FontStyle.Bold)
        objFonttitulo = New Font("Tahoma", 15, FontStyle.Bold)
        objFontGrande = New Font("Tahoma", 12, FontStyle.Bold)
        objFont2 = New Font("Tahoma", 8)
        Dim Fnormal = New Font("Tahoma", 9)
        linecount = 0

        npos = 0
        ' Cabeçalho do Relatório 
        e.Graphics.DrawString("Formulário de Requisição de Pagamento", objFontGrande, Brushes.Black, esquerda + 240, 25.0, New StringFormat())
        e.Graphics.DrawString("Anexe todas as Notas Fiscais e comprovantes originais a este formulário", objFont, Brushes.Black, esquerda + 160, 55.0, New StringFormat())
        ' The two combo selections are printed as their displayed text, so whatever the boxes show
        ' is what appears on paper.
        e.Graphics.DrawString(cmbAlaEstaca.Text, objFont, Brushes.Black, esquerda + 10, 85.0, New StringFormat())
        e.Graphics.DrawString(cmbOrganizacao.Text, objFont, Brushes.Black, esquerda + 220, 85.0, New StringFormat())
        e.Graphics.DrawString("Esta requisição é para:", Fnormal, Brushes.Black, esquerda + 420, 85.0, New StringFormat())
        ''Tipo Adiantamento ou reembolso
        If RadioButton1.Checked = True Then

            e.Graphics.DrawString("Adiantamento", objFont, Brushes.Black, esquerda + 560, 85.0, New StringFormat())
            ' The icon sits at absolute x 700, not relative to esquerda. The second copy draws it at
            ' y 510.
            e.Graphics.DrawImage(My.Resources.numbers_black_icon, 700, 20, 60, 50)
        Else
            e.Graphics.DrawString("Reembolso de despesas", objFont, Brushes.Black, esquerda + 560, 85.0, New StringFormat())
            e.Graphics.DrawImage(My.Resources.Atender, 700, 20, 60, 50)
        End If

        ' Form1.lblNumero and Form1.lblUnidade are read through Form1's default instance, so they
        ' print, in brown, whatever that instance shows at print time.
        e.Graphics.DrawString(Form1.lblNumero.Text, Fnormal, Brushes.Brown, esquerda + 10, 35.0, New StringFormat())
        e.Graphics.DrawString(Form1.lblUnidade.Text, Fnormal, Brushes.Brown, esquerda + 10, 55.0, New StringFormat())
        ''Data
        e.Graphics.DrawString("Data:", Fnormal, Brushes.Black, esquerda + 10, 115.0, New StringFormat())
        ' dtpData.Text is the picker's displayed text, so the printed date follows the picker's
        ' format setting.
        e.Graphics.DrawString(dtpData.Text, objFont, Brushes.Black, esquerda + 50, 115.0, New StringFormat())
        ''Valor
        e.Graphics.DrawString("Valor:", Fnormal, Brushes.Black, esquerda + 460, 115.0, New StringFormat())
        ' FormatCurrency reads the text with the current culture and forces two decimals; under a
        ' comma-decimal culture such as pt-BR, "1234,5" prints as R$ 1.234,50.
        e.Graphics.DrawString(FormatCurrency(txtValor.Text, 2), objFontGrande, Brushes.Black, esquerda + 510, 110.0, New StringFormat())

        ' DrawString at a point does not wrap, so a long description runs past the box's right
        ' side instead of continuing below; only line breaks in the text start new lines.
        e.Graphics.DrawString(txtDescricao.Text, Fnormal, Brushes.Black, esquerda + 10, 210.0, New StringFormat())

        ' Gerar Valor por extenso
        wValorExtenso = NumeroToExtenso(CDec(txtValor.Text))

        ' The words line sits at y 175 inside the box, above the description at 210; an empty
        ' string from NumeroToExtenso leaves this line blank.
        e.Graphics.DrawString(wValorExtenso, objFont, Brushes.Black, esquerda + 10, 175.0, New StringFormat())

        ' Two horizontal and two vertical lines form the box from y 160 to 270 that frames the
        ' amount in words and the description.
        e.Graphics.DrawLine(caneta, esquerda, 160, direita, 160)
        e.Graphics.DrawLine(caneta, esquerda, 270, direita, 270)

        e.Graphics.DrawLine(caneta, esquerda, 160, esquerda, 270)
        e.Graphics.DrawLine(caneta, direita, 160, direita, 270)

        e.Graphics.DrawString("______________________       ______________________      ___________________________", objFont, Brushes.Black, esquerda + 10, 290.0, New StringFormat())
        e.Graphics.DrawString("Solicitante                                     Secretário Financeiro                   Membro do Bispado/Presidência", objFont, Brushes.Black, esquerda + 10, 310.0, New StringFormat())
        e.Graphics.DrawString("Aprovado pelo Bispo/Presidente em ___/___/___.       Visto do Bispo/Presidente:___________________________", objFont, Brushes.Black, esquerda + 10, 350.0, New StringFormat())
        e.Graphics.DrawString("* * Reembolso não poderá ser feito sem devida documentação comprobatória * *".ToUpper, objFont, Brushes.Black, esquerda + 10, 390.0, New StringFormat())
        ' Bank details print only when the requester text is longer than five characters, so a
        ' name of five or fewer characters leaves y 410–450 empty even when the account fields are
        ' filled.
        If txtSolicitante.Text.Length > 5 Then
            e.Graphics.DrawString("Dados Bancários do Solicitante... " & txtSolicitante.Text, Fnormal, Brushes.Black, esquerda + 10, 410.0, New StringFormat())
            e.Graphics.DrawString("CPF ou CNPJ: [" & txtcpf_cnpj.Text & "] Banco: [" & txtBanco.Text & "] Num. do Banco: " & txtNBanco.Text, Fnormal, Brushes.Black, esquerda + 10, 430.0, New StringFormat())
            e.Graphics.DrawString("Agencia: [" & txtAgencia.Text & "] Número da Conta: [" & txtNCta.Text & "] Tipo Conta: " & cmbTCta.Text, Fnormal, Brushes.Black, esquerda + 10, 450.0, New StringFormat())
        End If

        ''=========================================================

        e.Graphics.DrawLine(caneta, esquerda, 500, direita, 500)

        ' Cabeçalho do Relatório 
        e.Graphics.DrawString("Formulário de Requisição de Pagamento", objFontGrande, Brushes.Black, esquerda + 240, 515.0, New StringFormat())
        e.Graphics.DrawString("Anexe todas as Notas Fiscais e comprovantes originais a este formulário", objFont, Brushes.Black, esquerda + 160, 545.0, New StringFormat())
        e.Graphics.DrawString(cmbAlaEstaca.Text, objFont, Brushes.Black, esquerda + 10, 575.0, New StringFormat())
        e.Graphics.DrawString(cmbOrganizacao.Text, objFont, Brushes.Black, esquerda + 220, 575.0, New StringFormat())
        e.Graphics.DrawString("Esta requisição é para:", Fnormal, Brushes.Black, esquerda + 420, 575.0, New StringFormat())
        ''Tipo Adiantamento ou reembolso
        If RadioButton1.Checked = True Then

            e.Graphics.DrawString("Adiantamento", objFont, Brushes.Black, esquerda + 560, 575.0, New StringFormat())
            e.Graphics.DrawImage(My.Resources.numbers_black_icon, 700, 510, 60, 50)
        Else
            e.Graphics.DrawString("Reembolso de despesas", objFont, Brushes.Black, esquerda + 560, 575.0, New StringFormat())
            e.Graphics.DrawImage(My.Resources.Atender, 700, 510, 60, 50)
        End If

        e.Graphics.DrawString(Form1.lblNumero.Text, Fnormal, Brushes.Brown, esquerda + 10, 525.0, New StringFormat())
        e.Graphics.DrawString(Form1.lblUnidade.Text, Fnormal, Brushes.Brown, esquerda + 10, 545.0, New StringFormat())
        ''Data
        e.Graphics.DrawString("Data:", Fnormal, Brushes.Black, esquerda + 10, 605.0, New StringFormat())
        e.Graphics.DrawString(dtpData.Text, objFont, Brushes.Black, esquerda + 50, 605.0, New StringFormat())
        ''Valor
        e.Graphics.DrawString("Valor:", Fnormal, Brushes.Black, esquerda + 460, 605.0, New StringFormat())
        e.Graphics.DrawString(FormatCurrency(txtValor.Text, 2), objFontGrande, Brushes.Black, esquerda + 510, 600.0, New StringFormat())
        e.Graphics.DrawString(txtDescricao.Text, Fnormal, Brushes.Black, esquerda + 10, 700.0, New StringFormat())

        '' Gerar Valor por extenso
        wValorExtenso = NumeroToExtenso(CDec(txtValor.Text))

        ' The words are recomputed from the same text, giving the same result as in the upper
        ' copy.
        e.Graphics.DrawString(wValorExtenso, objFont, Brushes.Black, esquerda + 10, 665.0, New StringFormat())
        e.Graphics.DrawLine(caneta, esquerda, 650, direita, 650)
        e.Graphics.DrawLine(caneta, esquerda, 760, direita, 760)

        e.Graphics.DrawLine(caneta, esquerda, 650, esquerda, 760)
        e.Graphics.DrawLine(caneta, direita, 650, direita, 760)

        e.Graphics.DrawString("______________________       ______________________      ___________________________", objFont, Brushes.Black, esquerda + 10, 780.0, New StringFormat())
        e.Graphics.DrawString("Solicitante                                     Secretário Financeiro                   Membro do Bispado/Presidência", objFont, Brushes.Black, esquerda + 10, 800.0, New StringFormat())
        e.Graphics.DrawString("Aprovado pelo Bispo/Presidente em ___/___/___.       Visto do Bispo/Presidente:___________________________", objFont, Brushes.Black, esquerda + 10, 840.0, New StringFormat())
        e.Graphics.DrawString("* * Reembolso não poderá ser feito sem devida documentação comprobatória * *".ToUpper, objFont, Brushes.Black, esquerda + 10, 880.0, New StringFormat())
        If txtSolicitante.Text.Length > 5 Then
            e.Graphics.DrawString("Dados Bancários do Solicitante... " & txtSolicitante.Text, Fnormal, Brushes.Black, esquerda + 10, 900.0, New StringFormat())
            e.Graphics.DrawString("CPF ou CNPJ: [" & txtcpf_cnpj.Text & "] Banco: [" & txtBanco.Text & "] Num. do Banco: " & txtNBanco.Text, Fnormal, Brushes.Black, esquerda + 10, 920.0, New StringFormat())
            e.Graphics.DrawString("Agencia: [" & txtAgencia.Text & "] Número da Conta: [" & txtNCta.Text & "] Tipo Conta: " & cmbTCta.Text, Fnormal, Brushes.Black, esquerda + 10, 940.0, New StringFormat())
        End If

        '' Novas informações sobre a Ajuda das Viuvas e Membros
        e.Graphics.DrawLine(caneta, esquerda, 960, direita, 960)

        ' Cabeçalho das orientações
        e.Graphics.DrawString("*  Os Lançamentos das despesas de Jejum devem ser lançadas sempre desta forma:", Fnormal, Brushes.Black, esquerda + 10, 970.0, New StringFormat())
        '' Detalhes
        e.Graphics.DrawString(" Item a ser ajudado (Agua/Luz/Aluguel, Etc) Mês (abr/2015) e o nome da Familia ou individuo.", Fnormal, Brushes.Black, esquerda + 10, 990.0, New StringFormat())
        ' The guidance lines are fixed text spaced 20 units apart, ending at y 1090, and they are
        ' not measured against the page bounds.
        e.Graphics.DrawString("* O gasto com a ajuda de jejum, não deve ser depositada na conta bancária do próprio membro que está sendo beneficiado.", Fnormal, Brushes.Black, esquerda + 10, 1010.0, New StringFormat())

        e.Graphics.DrawString("Ver Manual de Instruções volume 1 página 51 item 5.2.3;", Fnormal, Brushes.Black, esquerda + 10, 1030.0, New StringFormat())
        e.Graphics.DrawString("* Fornecer Mercadorias em vez de dinheiro e os depósitos devem ser feitos diretamente na conta dos fornecedores/prestadores.;", Fnormal, Brushes.Black, esquerda + 10, 1050.0, New StringFormat())
        e.Graphics.DrawString("* Os pagamentos de ajuda de jejum feitos diretamente na conta bancária do Bispo/Presidente do Ramo,  devem ser evitados,", Fnormal, Brushes.Black, esquerda + 10, 1070.0, New StringFormat())
        e.Graphics.DrawString("uma vez que esse tipo de despesa pode ser pago diretamente na conta de fornecedores e prestadores de serviços.", Fnormal, Brushes.Black, esquerda + 10, 1090.0, New StringFormat())

        linecount += CInt(Fnormal.GetHeight(e.Graphics))
        linecount += 1

        ' False ends the document after this page, so the preview always shows exactly one page.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Converts a decimal amount into Portuguese words for reais and centavos. Centavos are the
    ''' fractional part times 100, rounded half to even: 12.345 gives 34.5 and then 34, while 12.355
    ''' gives 35.5 and then 36. The whole part then goes to getInteger. Each piece from the helpers
    ''' ends in a space, so unit words are appended directly; 21.30 gives "Vinte e Um Reais e Trinta
    ''' centavos". Any exception yields an empty string.
    ''' </summary>
    Public Function NumeroToExtenso(ByVal number As Decimal) As String
        Try
            If (number = 0) Then
                ' Zero is handled first because getInteger(0) returns an empty string, which would
                ' otherwise leave only "Reais".
                Return "Zero Reais"
            End If
            Dim valor_centavos As Integer = Convert.ToInt32(Decimal.Round((number - Int(number)) * 100, MidpointRounding.ToEven))
            number = Int(number)
            ' With centavos present, a whole part of one uses the singular "Real", and a whole
            ' part of zero drops the reais part; 0.50 gives "Cinquenta centavos".
            If (valor_centavos > 0) Then
                If (number = 1) Then
                    Return "Um Real e " & getDecimal(valor_centavos) & "centavos"
                Else
                    If (number = 0) Then
                        Return getDecimal(valor_centavos) & "centavos"
                    End If
                    Return getInteger(number) & "Reais e " & getDecimal(valor_centavos) & "centavos"
                End If
            End If
            ' Without centavos only the singular or plural choice remains: 1 gives "Um Real" and 2
            ' gives "Dois Reais".
            If (number = 1) Then
                Return "Um Real"
            End If
            Return getInteger(number) & "Reais"
        Catch exception As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Spells 1 to 99 for the centavos part, while 0 and 100 to 255 give an empty string. From 20
    ''' up, the tens word is looked up at number \ 10 - 2 and a nonzero unit is joined with " e ";
    ''' 47 gives index 2, "Quarenta", followed by "e Sete".
    ''' </summary>
    Public Function getDecimal(ByVal number As Byte) As String
        Dim unidades As String()
        Dim dezenas As String()
        Try
            Select Case number
                Case 0
                    Return ""
                Case 1 To 19
                    unidades = New String() {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezesseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return (unidades(number - 1) & " ")
                Case 20 To 99
                    dezenas = New String() {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If ((number Mod 10) = 0) Then
                        Return (dezenas((number \ 10) - 2) & " ")
                    End If
                    Return (dezenas((number \ 10) - 2) & " e " & getDecimal(number Mod 10) & " ")
                Case Else
                    Return ""
            End Select
        Catch exception As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Spells a whole amount by recursion on groups: units and tens come from tables, then
    ''' hundreds, thousands, millions and billions. The count of each group is spelled by a
    ''' recursive call on number \ 1000 (or 10^6, 10^9), and the remainder by another call. A
    ''' remainder up to 100 is joined with " e " and a larger one with ", ": 2100 gives "Dois Mil e
    ''' Cem", while 2101 gives "Dois Mil, Cento e Um". Zero gives an empty string, and values beyond
    ''' the Int64 range fail in Convert.ToInt64, so the Catch returns an empty string.
    ''' </summary>
    Public Function getInteger(ByVal number As Decimal) As String
        Dim unidades As String()
        Dim dezenas As String()
        Dim centenas As String()

        Dim resto As Decimal

        Try
            ' Int floors any fraction first so the Select Case ranges compare whole values;
            ' negative input is spelled as "-" followed by its absolute value.
            number = Int(number)
            Select Case number
                Case Is < 0
                    Return ("-" & getInteger(Decimal.Negate(number)))
                Case 0
                    Return ""
                Case 1 To 19
                    unidades = New String() {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezesseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return (unidades(Convert.ToInt32(number - 1D)) & " ")
                Case 20 To 99
                    dezenas = New String() {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If (Decimal.Remainder(number, 10) = 0) Then
                        Return (dezenas(CInt(Convert.ToInt64(number) \ 10 - 2)) & " ")
                    End If
                    Return (dezenas(CInt(Convert.ToInt64(number) \ 10 - 2)) & " e " & getInteger(Decimal.Remainder(number, 10)))
                ' 100 alone is "Cem", while 101 to 199 use "Cento", so 150 gives "Cento e
                ' Cinquenta"; the hundreds word sits at index number \ 100 - 1.
                Case 100
                    Return "Cem "
                Case 101 To 999
                    centenas = New String() {"Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos", "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If (Decimal.Remainder(number, 100) = 0) Then
                        Return (centenas(CInt(Convert.ToInt64(number) \ 100L - 1)) & " ")
                    End If
                    Return (centenas(CInt(Convert.ToInt64(number) \ 100L - 1)) & " e " & getInteger(Decimal.Remainder(number, 100)))
                ' The range 1000–1999 says "Mil" without a count word; from 2000 the thousands
                ' count comes first, so 25000 gives "Vinte e Cinco Mil".
                Case 1000 To 1999
                    resto = Decimal.Remainder(number, 1000)
                    If (resto = 0) Then
                        Return "Mil "
                    End If
                    If (resto <= 100) Then
                        Return ("Mil e " & getInteger(Decimal.Remainder(number, 1000)))
                    End If
                    Return ("Mil, " & getInteger(Decimal.Remainder(number, 1000)))
                Case 2000 To 999999
                    resto = Decimal.Remainder(number, 1000)
                    If (resto = 0) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000L) & "Mil ")
                    End If
                    If (resto <= 100) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000L) & "Mil e " & getInteger(Decimal.Remainder(number, 1000)))
                    End If
                    Return (getInteger(Convert.ToInt64(number) \ 1000L) & "Mil, " & getInteger(Decimal.Remainder(number, 1000)))
                ' Between one and two million the singular "Milhão" is used with the count spelled
                ' "Um", and exactly 1,000,000 returns "Um Milhão" directly; from two million on
                ' the plural "Milhões" is used.
                Case 1000000 To 1999999
                    resto = Decimal.Remainder(number, 1000000)
                    If (resto = 0) Then
                        Return "Um Milhão "
                    End If
                    If (resto <= 100) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000L) & "Milhão e " & getInteger(Decimal.Remainder(number, 1000000)))
                    End If
                    Return (getInteger(Convert.ToInt64(number) \ 1000000L) & "Milhão, " & getInteger(Decimal.Remainder(number, 1000000)))
                Case 2000000 To 999999999
                    resto = Decimal.Remainder(number, 1000000)
                    If (resto = 0) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000L) & "Milhões ")
                    End If
                    If (resto <= 100) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000L) & "Milhões e " & getInteger(Decimal.Remainder(number, 1000000)))
                    End If
                    Return (getInteger(Convert.ToInt64(number) \ 1000000L) & "Milhões, " & getInteger(Decimal.Remainder(number, 1000000)))
                Case 1000000000 To 1999999999
                    resto = Decimal.Remainder(number, 1000000000)
                    If (resto = 0) Then
                        Return "Um Bilhão "
                    End If
                    If (resto <= 100) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000000L) & "Bilhão e " & getInteger(Decimal.Remainder(number, 1000000000)))
                    End If
                    Return (getInteger(Convert.ToInt64(number) \ 1000000000L) & "Bilhão, " & getInteger(Decimal.Remainder(number, 1000000000)))
                ' Everything from two billion on uses "Bilhões", with the count in billions
                ' spelled recursively, so it passes back through the smaller ranges.
                Case Else
                    resto = Decimal.Remainder(number, 1000000000)
                    If (resto = 0) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000000L) & "Bilhões ")
                    End If
                    If (resto <= 100) Then
                        Return (getInteger(Convert.ToInt64(number) \ 1000000000L) & "Bilhões e " & getInteger(Decimal.Remainder(number, 1000000000)))
                    End If
                    Return (getInteger(Convert.ToInt64(number) \ 1000000000L) & "Bilhões, " & getInteger(Decimal.Remainder(number, 1000000000)))
            End Select
        Catch exception As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' An emptied amount box is reset to "0" when focus leaves it, so the print button's IsNumeric
    ''' check passes and the words print as "Zero Reais".
    ''' </summary>
    Private Sub txtValor_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.Validated
        If txtValor.Text = "" Then
            txtValor.Text = 0
        End If
    End Sub
End Class
