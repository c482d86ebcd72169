' Stand-in for Microsoft.Office.Interop.Word (Word's COM interop), which can't be had here: there is no COM and no Word,
' and nothing here can open, fill and print the program's .doc templates. The program drives Word late-bound and
' treats a failure to create Word as "Office is not installed", so Application fails the way COM does on a machine
' without Word (class not registered). The enums carry Word's values.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Word

    <ComVisible(True), ProgId("Word.Application")>
    Public Class Application
        Public Sub New()
            Throw New COMException("Retrieving the COM class factory for component with CLSID {000209FF-0000-0000-C000-000000000046} failed due to the following error: 80040154 Class not registered (Exception from HRESULT: 0x80040154 (REGDB_E_CLASSNOTREG)).", &H80040154)
        End Sub
    End Class

    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceOne = 1
        wdReplaceAll = 2
    End Enum

    Public Enum WdPrintOutRange
        wdPrintAllDocument = 0
    End Enum

    Public Enum WdPrintOutItem
        wdPrintDocumentContent = 0
    End Enum

    Public Enum WdOpenFormat
        wdOpenFormatAuto = 0
    End Enum

End Namespace
