Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests drive Form1 by control name: they click a button and compare the text it writes against
''' fixed expected output, so renaming a control or changing an output format breaks these tests.
''' </summary>
Public Class Form1Tests

    ' Clicks the named button of the shown form and returns the lines of the named control.
    Private Function Clicar(_form As Form1, _botao As String, _saida As String) As String()
        DirectCast(_form.Controls(_botao), Button).PerformClick()
        ' RemoveEmptyEntries drops blank lines, including one left by a trailing newline, so the
        ' expected arrays list only the non-empty lines.
        Return _form.Controls(_saida).Text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Function NovoForm() As Form1
        Dim _form As New Form1()
        ' The form is shown because PerformClick raises Click only when the button can be
        ' selected, and that requires a visible form.
        _form.Show()
        Return _form
    End Function

    <Fact>
    Public Sub Inicio_AbreForm1ComoPrincipal_EFecharTerminaOPrograma()
        Dim _erro As Exception = Nothing
        ' The entry point runs on its own thread so that its message loop does not block the test,
        ' and any exception is stored in _erro for the asserts.
        Dim _programa As New Thread(Sub()
                                        Try
                                            ' The single empty String() is the argument list, so
                                            ' the entry point must take one string-array
                                            ' parameter; any other signature throws here and fails
                                            ' Assert.Null.
                                            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                                        Catch ex As Exception
                                            _erro = ex
                                        End Try
                                    End Sub)
        ' Windows Forms needs a single-threaded apartment.
        _programa.SetApartmentState(ApartmentState.STA)
        _programa.Start()

        Dim _principal As Form1 = Nothing
        Dim _limite = Date.Now.AddSeconds(30)
        ' This loop polls every 100 ms until a visible Form1 appears, the program thread ends, or
        ' 30 seconds pass; stopping on thread end lets the asserts report _erro at once.
        While _principal Is Nothing AndAlso _programa.IsAlive AndAlso Date.Now < _limite
            _principal = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(f) f.Visible)
            Thread.Sleep(100)
        End While
        Assert.Null(_erro)
        Assert.NotNull(_principal)
        Assert.Equal("INFO - Cultura", _principal.Text)

        ' The form belongs to the program thread, so Close is marshalled through Invoke, and
        ' closing the main form should end that thread within the 30000 ms Join.
        _principal.Invoke(New MethodInvoker(AddressOf _principal.Close))
        Assert.True(_programa.Join(30000))
        Assert.Null(_erro)
    End Sub

    <Fact>
    Public Sub Executar_MostraACulturaEsES_ESubstituiOTexto()
        Using _form = NovoForm()
            Dim _linhas = Clicar(_form, "btnExecutar", "txtCultura")
            Assert.Equal({"CULTURA ATUAL : ",
                          "Nome        : es-ES",
                          "Nome Pai    : es",
                          "Nome Exibido: Spanish (Spain)",
                          "Nome Inglês : Spanish (Spain)",
                          "Nome Nativo : español (España)",
                          "Nome ISO    : spa",
                          "Calendário tipo : System.Globalization.GregorianCalendar"}, _linhas)
            ' A second click must give the same lines, which shows the text is replaced rather
            ' than appended.
            Assert.Equal(_linhas, Clicar(_form, "btnExecutar", "txtCultura"))
        End Using
    End Sub

    <Fact>
    Public Sub Culturas_ListaCadaCulturaNeutra()
        Using _form = NovoForm()
            DirectCast(_form.Controls("btnCulturas"), Button).PerformClick()
            Dim _itens = DirectCast(_form.Controls("lstCulturas"), ListBox).Items.Cast(Of String)().ToList()
            ' The count is compared with the neutral cultures on the machine running the test, so
            ' the list needs exactly one entry per culture.
            Assert.Equal(CultureInfo.GetCultures(CultureTypes.NeutralCultures).Length, _itens.Count)
            Assert.Contains("pt - Portuguese - português", _itens)
            Assert.Contains("fi - Finnish - suomi", _itens)
        End Using
    End Sub

    <Fact>
    Public Sub ExibirDatas_MostraADataNasQuatorzeCulturas()
        Using _form = NovoForm()
            Dim _linhas = Clicar(_form, "btnExibirDatasPorCultura", "txtDatasHorarios")
            Assert.Equal(14, _linhas.Length)
            Assert.Equal("Portuguese (Brazil) : 19/09/2011 13:05:01", _linhas(0))
            Assert.Equal("English (United States) : 9/19/2011 1:05:01 PM", _linhas(1))
            Assert.Equal("Russian (Russia) : 19.09.2011 13:05:01", _linhas(4))
            Assert.StartsWith("Thai (Thailand) : 19/9/2554 ", _linhas(9))
            ' The expected name is taken from CultureInfo, so the test follows the installed
            ' culture data.
            Assert.StartsWith(New CultureInfo("zh-HK").EnglishName & " : ", _linhas(13))
        End Using
    End Sub

    <Fact>
    Public Sub ExibirNumeros_FormataComNEmCincoCulturas()
        Using _form = NovoForm()
            Dim _linhas = Clicar(_form, "btnNumeros", "txtNumeros")
            Assert.Equal(5, _linhas.Length)
            Assert.Equal("English (United States) : 5,123,456.00", _linhas(0))
            Assert.StartsWith("Vietnamese (Vietnam) : ", _linhas(1))
            Assert.Equal("Portuguese (Brazil) : 5.123.456,00", _linhas(4))
        End Using
    End Sub

    <Fact>
    Public Sub ExibirNumerosSimbolo_FormataComCEmCincoCulturas()
        Using _form = NovoForm()
            Dim _linhas = Clicar(_form, "btnExibeNumerosSimbolos", "txtNumerosSimbolo")
            Assert.Equal(5, _linhas.Length)
            Assert.Equal("English (United States) : $5,123,456.00", _linhas(0))
            Assert.StartsWith("French (Switzerland) : ", _linhas(3))
            ' \s accepts any whitespace after R$, whether a normal or a non-breaking space.
            Assert.Matches("^Portuguese \(Brazil\) : R\$\s5\.123\.456,00$", _linhas(4))
        End Using
    End Sub

    <Fact>
    Public Sub Exibir_MostraReaisQualquerQueSejaACulturaDaThread()
        Using _form = NovoForm()
            ' The thread culture is set to en-US first, so the reais format in the result shows
            ' the output does not depend on the thread culture.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Assert.Matches("^R\$\s5\.123\.456,00$", Clicar(_form, "btnExibirNumero", "txtNumero").Single())
        End Using
    End Sub

    <Fact>
    Public Sub Ordenar_UsaAOrdemFinlandesa()
        Using _form = NovoForm()
            ' Under en-US, Vienna would come before Warsaw. Putting it last follows Finnish rules,
            ' where V and W compare as one letter, so the second letters decide: a in Warsaw and
            ' Washington sorts before i in Vienna.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Assert.Equal({"Helsinki", "Moscow", "Tokyo", "Warsaw", "Washington D.C.", "Vienna"},
                         Clicar(_form, "btnOrdenar", "txtOrdem"))
        End Using
    End Sub
End Class
