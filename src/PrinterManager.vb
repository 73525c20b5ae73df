' Sends bytes to a named Windows printer through the spooler as a RAW job, so the device receives
' them without driver rendering. The nested helper declares the winspool entry points.
' SendBytesToPrinter runs the open, start document, start page, write, end page, end document and
' close sequence on unmanaged memory. The file and string variants copy their data into CoTaskMem,
' call it, and free that memory afterwards.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO

Public Class PrinterManager

    Public Class RawPrinterHelper

        ''' <summary>
        ''' Sequential Unicode layout with LPWStr fields matches what the W entry points expect; a
        ''' field left Nothing goes across as a null pointer, so an unset pOutputFile sends the job
        ''' to the printer rather than to a file.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Structure DOCINFOW

            <MarshalAs(UnmanagedType.LPWStr)> Public pDocName As String

            <MarshalAs(UnmanagedType.LPWStr)> Public pOutputFile As String

            <MarshalAs(UnmanagedType.LPWStr)> Public pDataType As String

        End Structure

        <DllImport("winspool.Drv", EntryPoint:="OpenPrinterW", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Private Shared Function OpenPrinterNative(ByVal src As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean

        End Function

        ''' <summary>
        ''' Lets callers pass the printer-defaults pointer as a number; SendBytesToPrinter passes 0,
        ''' a null pointer meaning no defaults.
        ''' </summary>
        Shared Function OpenPrinter(ByVal src As String, ByRef hPrinter As IntPtr, ByVal pd As Long) As Boolean
            Return OpenPrinterNative(src, hPrinter, New IntPtr(pd))

        End Function

        <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean

        End Function

        <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterW", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Integer, ByRef pDI As DOCINFOW) As Boolean

        End Function

        <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True,
            CallingConvention:=CallingConvention.StdCall)> Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean

        End Function

        <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean

        End Function

        <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean

        End Function

        <DllImport("winspool.Drv", EntryPoint:="WritePrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
        Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr, ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean

        End Function

        ''' <summary>
        ''' Each step runs only if the previous one succeeded, and each level that was opened is
        ''' closed again even when a later step fails. The result is WritePrinter's return alone, so
        ''' it is False when any earlier step fails; dwWritten is not compared with dwCount. pBytes
        ''' stays owned by the caller.
        ''' </summary>
        Public Shared Function SendBytesToPrinter(ByVal szPrinterName As String, ByVal pBytes As IntPtr, ByVal dwCount As Int32) As Boolean

            Dim hPrinter As IntPtr = IntPtr.Zero
            Dim di As New DOCINFOW()
            Dim dwWritten As Integer = 0
            Dim bSuccess As Boolean = False

            di.pDocName = "File Etichetta STAMPA"
            ' RAW tells the spooler to hand the bytes to the device unchanged.
            di.pDataType = "RAW"

            If PrinterManager.RawPrinterHelper.OpenPrinter(szPrinterName, hPrinter, 0) Then

                ' Level 1 selects the DOC_INFO_1 layout that DOCINFOW mirrors.
                If PrinterManager.RawPrinterHelper.StartDocPrinter(hPrinter, 1, di) Then

                    If PrinterManager.RawPrinterHelper.StartPagePrinter(hPrinter) Then
                        bSuccess = PrinterManager.RawPrinterHelper.WritePrinter(hPrinter, pBytes, dwCount, dwWritten)
                        PrinterManager.RawPrinterHelper.EndPagePrinter(hPrinter)
                    End If

                    PrinterManager.RawPrinterHelper.EndDocPrinter(hPrinter)
                End If

                PrinterManager.RawPrinterHelper.ClosePrinter(hPrinter)
            End If

            If bSuccess = False Then
                Dim dwError As Integer = Marshal.GetLastWin32Error()
            End If

            Return bSuccess

        End Function

        ''' <summary>
        ''' Loads the whole file into memory, then into an unmanaged buffer of the same length, and
        ''' sends it as one job; errors from opening or reading the file reach the caller.
        ''' </summary>
        Public Shared Function SendFileToPrinter(ByVal szPrinterName As String, ByVal szFileName As String) As Boolean

            Dim fs As New FileStream(szFileName, FileMode.Open, FileAccess.Read)
            'Create a BinaryReader on the file
            Dim br As New BinaryReader(fs)
            'Dim an array of bytes large enough to hold the file's contents
            Dim bytes(fs.Length) As Byte
            Dim bSuccess As Boolean
            'Read the file into the array

            bytes = br.ReadBytes(fs.Length)

            'Allocate some unmanaged memory for those bytes
            Dim pUnmanagedBytes As IntPtr
            pUnmanagedBytes = Marshal.AllocCoTaskMem(fs.Length)

            'Copy the managed byte array into the unmanaged array

            Marshal.Copy(bytes, 0, pUnmanagedBytes, fs.Length)

            'Send the unmanaged bytes to the printer
            bSuccess = SendBytesToPrinter(szPrinterName, pUnmanagedBytes, fs.Length)

            'Free the unmanaged memory that you allocated earlier

            Marshal.FreeCoTaskMem(pUnmanagedBytes)
            fs.Close()
            fs = Nothing

            Return bSuccess

        End Function 'SendFileToPrinter()

        ''' <summary>
        ''' dwCount is the string's character count, equal to its byte count under a single-byte
        ''' ANSI code page. The terminating zero that StringToCoTaskMemAnsi appends is not sent, and
        ''' the send result is discarded.
        ''' </summary>
        Public Shared Sub SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String)
            Dim pBytes As IntPtr
            Dim dwCount As Int32
            dwCount = szString.Length()
            pBytes = Marshal.StringToCoTaskMemAnsi(szString)
            SendBytesToPrinter(szPrinterName, pBytes, dwCount)
            Marshal.FreeCoTaskMem(pBytes)
        End Sub


    End Class
End Class
