Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Module Module1
    Public RETCOD As Integer
    Public XIVE, XIDE, XIDEV, XVXX, XNSERIE, XNSERIE0, XTIPO, XVERSAO, XEMAIL, XCGC, XCLIENTE, XUF, XUNAME, XCNAME, XSERIAL, XCHAVE As String
    Public VVXX, VNSERIE, VNSERIE0, VTIPO, VVERSAO, VEMAIL, VCGC, VCLIENTE, VUF, VUNAME, VCNAME, VSERIAL, VCHAVE As String
    Public LINHA As String 'String com o conteúdo do arquivo alterado
    Public JSURL As String 'String com a Url do webservice
    Public JSON As String 'String com o Json recebido do webservice
    Public ARQINS As String 'Local no E-Disco onde será instalado o aplicativo - retira do registro do windows
    Public ARQXXX As String 'Nome do Aplicativo EXE
    Public ARQLOG As String 'Nome do Arquivo LOG
    Public ARQTXT As String 'Nome do Arquivo antes da conversao
    Public ARQDAT As String 'Nome do Arquivo de destino apos a conversao HDK4
    Public ARQDTH As String 'Nome do Arquivo de destino apos a conversao HDK4 com acompanhamento da data/hora
    Public ARQFTP As String 'Nome do Arquivo de destino apos a conversao HDK4 com acompanhamento da data/hora para exportar ao ftp do cliente
    Public ARQIPG As String 'Nome do Arquivo IPG
    Public ARQ000 As String 'Nome do arquivo 000.TXT (MANUAL)
    Public XNTIPO, VNTIPO As String 'Guarda os 3 proximos digitos no Key
    Public SKEY As String 'Endereco da base de dados no Windows
    Public RKEY As RegistryKey
    'Essa Função remove todos os caracteres exceto os numericos - uso SOMENTENUMEROS(string)
    Function SomenteNumeros(ByVal Numero As String) As String
        Dim X As Integer
        Dim Y As Integer
        Dim saida As String
        ' Nothing also equals "" in a VB string comparison, so a Nothing argument returns ""
        ' before Len or Mid run.
        If Numero = "" Then Return ""
        X = Len(Numero)
        saida = ""
        ' Mid counts from 1, so the loop runs from 1 to the length.
        For Y = 1 To X
            ' Codes 48 to 57 are the ASCII digits, so every other character is dropped.
            If Asc(Mid(Numero, Y, 1)) >= 48 And Asc(Mid(Numero, Y, 1)) <= 57 Then
                saida = saida & Mid(Numero, Y, 1)
            End If
        Next
        Return (saida)
    End Function

End Module
