Imports System.Runtime.InteropServices
Imports System.IO

Namespace App.Printing
Public Class RawPrinter

    Public Declare Unicode Function OpenPrinter Lib "winspool.Drv" Alias "OpenPrinterW" (ByVal p0 As String, _
     ByRef p1 As IntPtr, ByVal p2 As Long) As Boolean
    Public Declare Unicode Function ClosePrinter Lib "winspool.Drv" (ByVal p0 As IntPtr) As Boolean
    Public Declare Unicode Function WritePrinter Lib "winspool.Drv" (ByVal p0 As IntPtr, ByVal p1 As IntPtr, ByVal p2 As Integer, ByRef p3 As Integer) As Boolean
    Public Declare Unicode Function StartDocPrinter Lib "winspool.Drv" Alias "StartDocPrinterW" (ByVal p0 As IntPtr, ByVal p1 As Int32, ByRef p2 As DocInfo) As Boolean
    Public Declare Unicode Function EndDocPrinter Lib "winspool.Drv" (ByVal p0 As IntPtr) As Boolean
    Public Declare Unicode Function StartPagePrinter Lib "winspool.Drv" (ByVal p0 As IntPtr) As Boolean
    Public Declare Unicode Function EndPagePrinter Lib "winspool.Drv" (ByVal p0 As IntPtr) As Boolean

    ''' <summary>
    ''' Field order must match the Win32 DOC_INFO_1 layout: document name, output file, data type.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential,
        CharSet:=CharSet.Unicode)>
    Public Structure DocInfo

        <MarshalAs(UnmanagedType.LPWStr)> Public DocumentName As String

        <MarshalAs(UnmanagedType.LPWStr)> Public OutputFile As String

        <MarshalAs(UnmanagedType.LPWStr)> Public DataType As String

    End Structure

    ''' <summary>
    ''' Returns True only if WritePrinter succeeded. pBytes must point to at least dwCount bytes,
    ''' and the caller keeps ownership of them.
    ''' </summary>
    Public Shared Function SendRawData(ByVal szPrinterName As String, _
        ByVal pBytes As IntPtr, ByVal dwCount As Int32) As Boolean
        ' Variáveis para armazenas as informações utilizados
        ' para acessar a impressora.
        Dim hPrinter As IntPtr
        Dim di As DocInfo
        Dim bSuccess As Boolean
        Dim Nothing2 As Integer
        ' Inicializa o Doc Name e o Data type.
        di.DocumentName = "My Visual Basic .NET RAW Document"
        ' RAW makes the spooler pass the bytes to the printer unchanged, so printer control codes
        ' arrive as sent.
        di.DataType = "RAW"
        ' Abre a impressora definida abaixo.
        bSuccess = False
        ' Each End or Close call runs only after its matching Start or Open succeeded, releasing
        ' in reverse order.
        If OpenPrinter(szPrinterName, hPrinter, 0) Then

            ' Level 1 tells the spooler to read di as DOC_INFO_1. OutputFile stays Nothing, so
            ' output goes to the printer.
            If StartDocPrinter(hPrinter, 1, di) Then

                ' Inicia o print.
                If StartPagePrinter(hPrinter) Then

                    'Escreve seus dados no PRINTER
                    bSuccess = WritePrinter(hPrinter, pBytes, dwCount, Nothing2)
                    EndPagePrinter(hPrinter)

                End If
                'Encerra
                EndDocPrinter(hPrinter)

            End If
            'Fecha
            ClosePrinter(hPrinter)

        End If

        If bSuccess = False Then
            Dim dwError As Integer = Marshal.GetLastWin32Error()
        End If

        Return bSuccess

    End Function

    ' ==============================================
    ' Este método imprime o seu documento
    ' ==============================================
    Public Shared Function PrintFile(ByVal szPrinterName As String, _
        ByVal szFileName As String) As Boolean
        ' Abre a stream
        Dim br As BinaryReader
        Dim bSuccess As Boolean

        ' CInt on the length throws OverflowException for files above Integer.MaxValue bytes,
        ' before anything is sent.
        Using fs As New FileStream(szFileName, FileMode.Open, FileAccess.Read)
        'imprimir
        br = New BinaryReader(fs)
        Dim bytes As Byte() = New Byte(CInt(fs.Length)) {}
        'Faz a leitura dos bytes
        bytes = br.ReadBytes(CInt(fs.Length))
        ' Alloc espaço não gerenciado 
        Dim pUnmanagedBytes As IntPtr = Marshal.AllocCoTaskMem(CInt(fs.Length))

        ' Copia os bytes gerenciados para o espaço não gerenciado
        Marshal.Copy(bytes, 0, pUnmanagedBytes, CInt(fs.Length))
        ' Envia os bytes para a impressora
        bSuccess = SendRawData(szPrinterName, pUnmanagedBytes, CInt(fs.Length))
        ' Organiza seus negócios
        Marshal.FreeCoTaskMem(pUnmanagedBytes)
        End Using

        Return bSuccess

    End Function


    'Posiciona Variáveis para impressão em Modo DOS
    '=========================================
    Public Shared Sub PrintString(ByVal szPrinterName As String, ByVal szString As String)

        ' pBytes gets ANSI bytes from the system code page. For ASCII text one character is one
        ' byte, so "AB" sends 2 bytes.
        Dim pBytes As IntPtr
        Dim dwCount As Int32
        ' Define  o numero de Bytes
        dwCount = szString.Length()

        'Passa a string para Um Ponteiro(IntPtr)
        pBytes = Marshal.StringToCoTaskMemAnsi(szString)

        ' Envia o PRINTER para impressão função acima
        SendRawData(szPrinterName, pBytes, dwCount)
        Marshal.FreeCoTaskMem(pBytes)

    End Sub
End Class
End Namespace
