Imports System.IO
Imports System.Reflection
Imports System.Reflection.Emit
Imports Assembly_Info_vbn

Public Class Form1Tests

    ''' <summary>
    ''' Presses the named button and returns what txtInfo holds afterwards, so the tests see
    ''' everything the form has written so far, not just the latest click.
    ''' </summary>
    Private Shared Function Clicar(form As Form, botao As String) As String
        CType(form.Controls(botao), Button).PerformClick()
        Return form.Controls("txtInfo").Text
    End Function

    ''' <summary>
    ''' The form is shown before the path goes into txtAssembly; the caller owns the form and must
    ''' dispose of it.
    ''' </summary>
    Private Shared Function Abrir(caminho As String) As Form1
        Dim form As New Form1()
        form.Show()
        form.Controls("txtAssembly").Text = caminho
        Return form
    End Function

    <Fact>
    Public Sub CaminhoEmBrancoMostraOsAtributosDoProprioUtilitario()
        ' A path of only spaces is handled like an empty one, so the form reports the attributes
        ' of its own assembly.
        Using form As Form1 = Abrir("  ")
            Assert.Equal("Company: Assembly Info" & vbCrLf &
                         "Copyright: Copyright © 2026" & vbCrLf &
                         "Description: Mostra os atributos descritivos de um assembly .NET" & vbCrLf &
                         "Product: Assembly Info vbn" & vbCrLf &
                         "ProductTitle: Informações do Assembly" & vbCrLf &
                         "Version: 1.0.0.0" & vbCrLf, Clicar(form, "btnAssemblyInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub CaminhoDeOutroAssemblyMostraOsSeusAtributosEUmNovoCliqueAcrescentaOutroBloco()
        ' Uses this test assembly's file as the other assembly; attributes it lacks appear with
        ' nothing after the colon.
        Using form As Form1 = Abrir(GetType(Form1Tests).Assembly.Location)
            Dim bloco As String = Clicar(form, "btnAssemblyInfo")
            Assert.Equal("Company: Empresa de teste" & vbCrLf &
                         "Copyright: " & vbCrLf &
                         "Description: " & vbCrLf &
                         "Product: Produto de teste" & vbCrLf &
                         "ProductTitle: Assembly de teste" & vbCrLf &
                         "Version: 2.3.4.5" & vbCrLf, bloco)
            ' A second click appends an identical block instead of replacing the text, so the
            ' output doubles.
            Assert.Equal(bloco & bloco, Clicar(form, "btnAssemblyInfo"))
        End Using
    End Sub

    <Fact>
    Public Sub EncerrarFechaAJanela()
        ' No Using block here, because clicking btnSair is expected to dispose of the form itself.
        Dim form As Form1 = Abrir("")
        CType(form.Controls("btnSair"), Button).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class

Public Class InformacaoAssemblyTests

    <Fact>
    Public Sub AssemblyNothingERecusado()
        Assert.Throws(Of ArgumentNullException)(Function() New InformacaoAssembly(Nothing))
    End Sub

    <Fact>
    Public Sub AssemblySemTituloMostraONomeDoArquivoEValoresVazios()
        Dim pasta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(pasta)
        ' Saves an assembly with no descriptive attributes to a fresh temporary folder, so it can
        ' be loaded from a real file.
        Dim construtor As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("SemTitulo"), AssemblyBuilderAccess.Save, pasta)
        construtor.DefineDynamicModule("SemTitulo", "SemTitulo.dll")
        construtor.Save("SemTitulo.dll")

        Dim info As New InformacaoAssembly(Assembly.LoadFrom(Path.Combine(pasta, "SemTitulo.dll")))
        ' Without a title attribute, ProductTitle falls back to the file name without its
        ' extension, while the other properties stay Nothing.
        Assert.Equal("SemTitulo", info.ProductTitle)
        Assert.Null(info.Company)
        Assert.Null(info.Description)
        Assert.Null(info.Product)
        Assert.Null(info.Copyright)
    End Sub
End Class
