' Shows metadata for an assembly: the running program when the path box is blank, or an executable
' whose path is typed in or picked with the browse dialog. The info button wraps the assembly in
' InformacaoAssembly and appends six labelled lines to the output box. Any load or read error
' appears in a message box instead. InformacaoAssembly takes each text value from the first
' matching assembly-level attribute, or from a fallback when that attribute is absent.
Imports System.IO
Imports System.ComponentModel
Imports System.Reflection


Public Class Form1

    Private Sub btnAssemblyInfo_Click(sender As Object, e As EventArgs) Handles btnAssemblyInfo.Click
        Try
            Dim assemblyInfo As InformacaoAssembly
            ' A blank or whitespace-only path means the running program itself, so no file is
            ' loaded.
            If String.IsNullOrWhiteSpace(txtAssembly.Text) Then
                assemblyInfo = New InformacaoAssembly(Assembly.GetExecutingAssembly)
            Else
                ' LoadFrom throws if the path is missing or the file is not an assembly; the Catch
                ' below reports this.
                Dim assemblyCarregado As Assembly = Assembly.LoadFrom(txtAssembly.Text)
                assemblyInfo = New InformacaoAssembly(assemblyCarregado)
            End If

            ' Text is appended rather than replaced, so each click adds another block. A missing
            ' attribute yields Nothing, which concatenates as an empty string.
            txtInfo.Text &= "Company: " & assemblyInfo.Company & vbCrLf
            txtInfo.Text &= "Copyright: " & assemblyInfo.Copyright & vbCrLf
            txtInfo.Text &= "Description: " & assemblyInfo.Description & vbCrLf
            txtInfo.Text &= "Product: " & assemblyInfo.Product & vbCrLf
            txtInfo.Text &= "ProductTitle: " & assemblyInfo.ProductTitle & vbCrLf
            txtInfo.Text &= "Version: " & assemblyInfo.Version & vbCrLf

        Catch ex As Exception
            MessageBox.Show("Erro : " & ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnProcurar_Click(sender As Object, e As EventArgs) Handles btnProcurar.Click
        Dim myOpenDialog As New OpenFileDialog()
        Dim minhaResposta As DialogResult

        With myOpenDialog
            .Multiselect = False
            .Title = "Selecionar Assembly"
            .InitialDirectory = "C:\_vbn"
            .Filter = "Assembly (*.EXE)|*.EXE"
            .CheckFileExists = True
            .CheckPathExists = True
            .FilterIndex = 2
            .RestoreDirectory = True
            .ReadOnlyChecked = True
            .ShowReadOnly = True

            minhaResposta = .ShowDialog

            ' Only OK copies the chosen path; cancelling leaves the path box unchanged.
            If minhaResposta = System.Windows.Forms.DialogResult.OK Then

                txtAssembly.Text = myOpenDialog.FileName

            End If

        End With

        ' The dialog is disposed whether or not a file was chosen.
        myOpenDialog.Dispose()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class

Public Class InformacaoAssembly
    Private ReadOnly assembly As [Assembly]

    Public Sub New(assembly As [Assembly])
        If assembly Is Nothing Then
            Throw New ArgumentNullException("assembly")
        End If

        Me.assembly = assembly
    End Sub

    Public ReadOnly Property ProductTitle() As String
        Get
            ' Without a title attribute, the file name without extension is used; a CodeBase
            ' ending in "/Tool.exe" gives "Tool".
            Return GetAttributeValue(Of AssemblyTitleAttribute)(Function(a) a.Title, System.IO.Path.GetFileNameWithoutExtension(assembly.CodeBase))
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Dim v As Version = assembly.GetName.Version

            If Not v Is Nothing Then
                Return v.ToString
            End If
            Return "1.0.0.0"
        End Get

    End Property

    Public ReadOnly Property Description() As String
        Get
            Return GetAttributeValue(Of AssemblyDescriptionAttribute)(Function(a) a.Description, Nothing)
        End Get
    End Property

    Public ReadOnly Property Product() As String
        Get
            Return GetAttributeValue(Of AssemblyProductAttribute)(Function(a) a.Product, Nothing)
        End Get
    End Property

    Public ReadOnly Property Copyright() As String
        Get
            Return GetAttributeValue(Of AssemblyCopyrightAttribute)(Function(a) a.Copyright, Nothing)
        End Get
    End Property

    Public ReadOnly Property Company() As String
        Get
            Return GetAttributeValue(Of AssemblyCompanyAttribute)(Function(a) a.Company, Nothing)
        End Get
    End Property

    Protected Function GetAttributeValue(Of TAttr As {Attribute})(resolveFunc As Func(Of TAttr, String), Optional defaultResult As String = Nothing) As String
        ' Attributes are read with inherit set to False. Only the first match is used, and when
        ' there is none the caller's default is returned.
        Dim attributes As Object() = assembly.GetCustomAttributes(GetType(TAttr), False)
        If attributes.Length > 0 Then
            Return resolveFunc(DirectCast(attributes(0), TAttr))
        End If

        Return defaultResult
    End Function

End Class
