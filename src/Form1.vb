' Demonstrates .NET culture handling in a Windows Forms window: each button handler reads culture
' metadata, lists neutral cultures, or formats one fixed date, number or list under a series of
' cultures. Most handlers set Thread.CurrentThread.CurrentCulture on the UI thread and never
' restore it. The culture is therefore shared state that persists between clicks and affects any
' later culture-dependent formatting or comparison. Except for txtCultura and txtNumero, the
' output boxes and the list are appended to, so repeated clicks accumulate lines. btnExibirNumero
' is the one path that formats with an explicit culture instead of the thread culture.
Imports System.Globalization
Imports System.Threading

Public Class Form1

    ''' <summary>
    ''' Delegates to ExibirInformacaoCultura, which both sets the thread culture and reports on it.
    ''' </summary>
    Private Sub btnExecutar_Click(sender As System.Object, e As System.EventArgs) Handles btnExecutar.Click
        ExibirInformacaoCultura()
    End Sub
    Private Sub ExibirInformacaoCultura()

        Dim _culture As CultureInfo
        Try
            ' An unknown culture name makes the constructor throw. The catch shows a message and
            ' returns, leaving txtCultura as it was.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Catch ex As Exception
            MsgBox("A cultura não é suportada.")
            Return
        End Try


        ' Reading the culture back from the thread means the report shows what the thread actually
        ' holds after the assignment; for es-ES, Name is "es-ES".
        _culture = Thread.CurrentThread.CurrentCulture

        ' The first assignment replaces, rather than appends to, any earlier report, so each click
        ' shows a single block.
        txtCultura.Text = "CULTURA ATUAL : " & Environment.NewLine
        txtCultura.Text = txtCultura.Text & "Nome        : " & _culture.Name & Environment.NewLine
        ' The parent of a specific culture is its neutral culture, so es-ES gives "es".
        txtCultura.Text = txtCultura.Text & "Nome Pai    : " & _culture.Parent.Name & Environment.NewLine
        txtCultura.Text = txtCultura.Text & "Nome Exibido: " & _culture.DisplayName & Environment.NewLine
        txtCultura.Text = txtCultura.Text & "Nome Inglês : " & _culture.EnglishName & Environment.NewLine
        txtCultura.Text = txtCultura.Text & "Nome Nativo : " & _culture.NativeName & Environment.NewLine
        ' This is the ISO 639-2 three-letter language code; for es-ES it is "spa".
        txtCultura.Text = txtCultura.Text & "Nome ISO    : " & _culture.ThreeLetterISOLanguageName & Environment.NewLine
        ' ToString on a Calendar yields its type name, e.g. System.Globalization.GregorianCalendar
        ' for es-ES.
        txtCultura.Text = txtCultura.Text & "Calendário tipo : " & _culture.Calendar.ToString & Environment.NewLine


    End Sub

    Private Sub btnCulturas_Click(sender As System.Object, e As System.EventArgs) Handles btnCulturas.Click

        Dim _cultures() As CultureInfo
        Dim _cultureCurrent As CultureInfo

        ' Neutral cultures are language-only (such as "es") with no region; the set returned
        ' depends on the runtime's culture data.
        _cultures = CultureInfo.GetCultures(CultureTypes.NeutralCultures)
        For Each _cultureCurrent In _cultures
            ' Items are added without clearing the list, so each click appends the full set again.
            lstCulturas.Items.Add(_cultureCurrent.Name & " - " & _cultureCurrent.DisplayName & " - " & _cultureCurrent.NativeName)
        Next
    End Sub

    Private Sub btnExibirDatasPorCultura_Click(sender As System.Object, e As System.EventArgs) Handles btnExibirDatasPorCultura.Click
        Dim _data As Date

        ' A fixed value of 19 Sep 2011 13:05:01.010, so only the culture changes from line to
        ' line.
        _data = New Date(2011, 9, 19, 13, 5, 1, 10)

        ' Each assignment replaces the thread culture before the next ToString; there is no Try
        ' here, so an unsupported name would throw and skip the remaining lines, keeping those
        ' already appended.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-br")
        ' ToString with no format uses the thread culture's general pattern (short date plus long
        ' time), so the milliseconds are not shown; day/month order, separators and any AM/PM
        ' marker come from the culture.
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-mx")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-es")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fi-FI")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        ' ar-SA's default calendar is not Gregorian, so the year printed is not 2011.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-SA")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("am-ET")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("as-IN")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        ' th-TH uses the Thai Buddhist calendar by default, so 2011 prints as 2554.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("th-TH")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("zh-cn")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine


        Thread.CurrentThread.CurrentCulture = New CultureInfo("zh-tw")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("ko-kr")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine

        ' After this handler the thread is left in zh-HK for whatever runs next.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("zh-hk")
        txtDatasHorarios.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _data.ToString & Environment.NewLine
    End Sub

    Private Sub btnNumeros_Click(sender As System.Object, e As System.EventArgs) Handles btnNumeros.Click
        Dim _numero As Double
        ' Format "n" adds group separators and two decimals by default: en-US yields 5,123,456.00,
        ' while pt-BR yields 5.123.456,00.
        _numero = 5123456.0

        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        txtNumeros.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("n") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("vi-VN")
        txtNumeros.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("n") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fi-FI")
        txtNumeros.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("n") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-CH")
        txtNumeros.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("n") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        txtNumeros.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("n") & Environment.NewLine
    End Sub

    Private Sub btnExibeNumerosSimbolos_Click(sender As System.Object, e As System.EventArgs) Handles btnExibeNumerosSimbolos.Click
        Dim _numero As Double
        _numero = 5123456.0

        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' Format "c" applies the culture's currency symbol, symbol placement and decimal count,
        ' e.g. $5,123,456.00 for en-US; the amount is only formatted, never converted.
        txtNumerosSimbolo.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("c") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("vi-VN")
        txtNumerosSimbolo.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("c") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fi-FI")
        txtNumerosSimbolo.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("c") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-CH")
        txtNumerosSimbolo.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("c") & Environment.NewLine

        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        txtNumerosSimbolo.Text &= Thread.CurrentThread.CurrentCulture.EnglishName & " : " & _numero.ToString("c") & Environment.NewLine
    End Sub

    Private Sub btnExibirNumero_Click(sender As System.Object, e As System.EventArgs) Handles btnExibirNumero.Click
        Dim _numero As Double
        Dim _culture As CultureInfo

        _numero = 5123456.0
        _culture = New CultureInfo("pt-BR")
        ' Passing the culture as the format provider formats in pt-BR (R$ prefix, 5.123.456,00)
        ' without changing the thread culture, so later handlers are unaffected; the box is
        ' overwritten, not appended.
        txtNumero.Text = _numero.ToString("c", _culture)
    End Sub

    Private Sub btnOrdenar_Click(sender As System.Object, e As System.EventArgs) Handles btnOrdenar.Click
        Ordenar()
    End Sub

    Private Sub Ordenar()
        Dim _lista As List(Of String)
        Dim _item As String

        ' The Sort below uses the default string comparer, which compares using the current
        ' culture. Setting fi-FI first makes the order follow Finnish collation rather than, say,
        ' en-US. The thread stays fi-FI afterward.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fi-FI")
        _lista = New List(Of String)

        _lista.Add("Washington D.C.")
        _lista.Add("Helsinki")
        _lista.Add("Moscow")
        _lista.Add("Warsaw")
        _lista.Add("Vienna")
        _lista.Add("Tokyo")

        ' Sorts in place with a culture-sensitive comparison, not an ordinal one.
        _lista.Sort()

        For Each _item In _lista
            ' Appends, so each click adds the sorted list again below the previous one.
            txtOrdem.Text &= _item & Environment.NewLine
        Next
    End Sub
End Class
