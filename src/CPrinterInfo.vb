' Reports a printer's paper size and non-printable margins in inches, taken either from the
' default page settings of a named printer or from the GDI capabilities of a printer device
' context. It also holds a raw device-mode buffer that can be passed through the driver's
' document-properties call. Both constructors store a size and a resolution for each axis. Every
' size and margin property divides one by the other, so the constructor used fixes the units.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Public Class CPrinterInfo

    Private Const LOGPIXELSX As Integer = 88                                    '// Logical pixels/inch in X
    Private Const PHYSICALWIDTH As Integer = 110                            ' // Physical Width in device units
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const HORZRES As Integer = 8                                    '// Horizontal width in pixels
    Private Const LOGPIXELSY As Integer = 90                                    '// Logical pixels/inch in Y
    Private Const PHYSICALHEIGHT As Integer = 111                           '// Physical Height in device units
    Private Const PHYSICALOFFSETY As Integer = 113
    Private Const VERTRES As Integer = 10                                               '// Y - Height in pixels
    Private Const IDOK As Short = 1
    Private devModeBytes() As Byte
    ''' <summary>
    ''' ppix and ppiy hold units per inch. The other integers hold sizes and offsets in those same
    ''' units, so each property's division gives inches.
    ''' </summary>
    Private ppix As Integer
    Private pw As Integer
    Private pox As Integer
    Private hr As Integer
    Private ppiy As Integer
    Private ph As Integer
    Private poy As Integer
    Private vr As Integer
    ''' <summary>
    ''' rm and bm are set only by the printer-name constructor, so an instance made from a device
    ''' context reports zero right and bottom margins.
    ''' </summary>
    Private rm As Integer = 0
    Private bm As Integer = 0

    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As System.IntPtr, ByVal nIndex As Integer) As Integer
    Private Declare Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterA" (ByVal pPrinterName As String, ByRef phPrinter As IntPtr, ByVal pDefault As Int32) As Integer
    Private Declare Function ClosePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Integer
    Private Declare Function DocumentProperties Lib "winspool.drv" Alias "DocumentPropertiesA" (ByVal hwnd As IntPtr, ByVal hPrinter As IntPtr, <MarshalAs(UnmanagedType.LPStr)> ByVal pDeviceName As String, ByVal pDevModeOutput As IntPtr, ByVal pDevModeInput As IntPtr, ByVal fMode As Int32) As Integer

    Public Sub New(ByVal strPrinterName As String)

        Dim pd As New PrintDocument
        pd.PrinterSettings.PrinterName = strPrinterName
        Dim pgs As PageSettings = pd.DefaultPageSettings
        ' PageSettings measures in hundredths of an inch, so a fixed 100 units per inch makes the
        ' properties return inches: pw = 850 gives 850 / 100 = 8.5.
        ppix = 100
        pw = pgs.PaperSize.Width
        pox = pgs.PrintableArea.Left
        ' The right margin is the gap between the paper edge and the printable area's right edge:
        ' pw = 850 with PrintableArea.Right = 825 gives rm = 25, or 0.25 inch.
        rm = pw - pgs.PrintableArea.Right
        ppiy = 100
        ph = pgs.PaperSize.Height
        poy = pgs.PrintableArea.Top
        bm = ph - pgs.PrintableArea.Bottom
        ' Mono leaves PrintableArea empty; the whole sheet is then printable.
        If pgs.PrintableArea.IsEmpty Then rm = 0 : bm = 0
    End Sub

    Public Sub New(ByVal lngPrinterHDC As IntPtr)
        ' Here the values are in printer dots: at 600 dots per inch, a physical width of 5100
        ' gives PhysicalPageWidth = 5100 / 600 = 8.5 inches.
        ppix = GetDeviceCaps(lngPrinterHDC, LOGPIXELSX)
        pw = GetDeviceCaps(lngPrinterHDC, PHYSICALWIDTH)
        pox = GetDeviceCaps(lngPrinterHDC, PHYSICALOFFSETX)
        hr = GetDeviceCaps(lngPrinterHDC, HORZRES)
        ppiy = GetDeviceCaps(lngPrinterHDC, LOGPIXELSY)
        ph = GetDeviceCaps(lngPrinterHDC, PHYSICALHEIGHT)
        poy = GetDeviceCaps(lngPrinterHDC, PHYSICALOFFSETY)
        vr = GetDeviceCaps(lngPrinterHDC, VERTRES)
    End Sub

    'Get the physical page width.
    Public ReadOnly Property PhysicalPageWidth() As Single
        Get
            On Error Resume Next
            Return CSng(pw / ppix)
        End Get

    End Property

    'Get the physical page Height.
    Public ReadOnly Property PhysicalPageHeight() As Single
        Get
            On Error Resume Next
            Return CSng(ph / ppiy)
        End Get
    End Property

    'Get the nonprintable margins.
    Public ReadOnly Property NonPrintableLeftMargin() As Single
        Get
            On Error Resume Next
            Return CSng(pox / ppix)
        End Get
    End Property

    Public ReadOnly Property NonPrintableRightMargin() As Single
        Get
            On Error Resume Next
            Return CSng(rm / ppix)
        End Get
    End Property

    Public ReadOnly Property NonPrintableTopMargin() As Single
        Get
            On Error Resume Next
            Return CSng(poy / ppiy)
        End Get
    End Property

    Public ReadOnly Property NonPrintableBottomMargin() As Single
        Get
            On Error Resume Next
            Return CSng(bm / ppiy)
        End Get
    End Property
    ''' <summary>
    ''' DevMode must be set before the call, because its bytes are copied into the unmanaged buffer.
    ''' The bytes are replaced and True is returned only when the second driver call returns IDOK.
    ''' The method returns False if the printer cannot be opened or the call returns anything else.
    ''' </summary>
    Public Function PromptDocumentProperties(ByRef windowHandle As IntPtr, ByRef printerName As String) As Boolean
        Dim pbytes As Integer
        Dim ret As Integer
        Dim hPrinter As IntPtr
        Dim ptrData As IntPtr
        Dim bSet As Boolean = False
        ret = OpenPrinter(printerName, hPrinter, 0)
        If (ret <> 0) Then
            ' With both buffers null and mode 0, the call returns the buffer size in bytes, which
            ' sizes the allocation below.
            pbytes = DocumentProperties(windowHandle, hPrinter, printerName, IntPtr.Zero, IntPtr.Zero, 0)
            ptrData = Marshal.AllocCoTaskMem(pbytes)
            ' Only devModeBytes.Length bytes are copied, so the stored buffer must be no longer
            ' than pbytes.
            Marshal.Copy(devModeBytes, 0, ptrData, devModeBytes.Length)
            ' The same buffer is both input and output, so the driver reads the current settings
            ' from it and writes its result over them.
            ret = DocumentProperties(windowHandle, hPrinter, printerName, ptrData, ptrData, (2 Or 12))
            If (ret = IDOK) Then
                ReDim devModeBytes(pbytes - 1)
                Marshal.Copy(ptrData, devModeBytes, 0, pbytes)
                bSet = True
            End If
            Marshal.FreeCoTaskMem(ptrData)
            If hPrinter <> IntPtr.Zero Then
                ClosePrinter(hPrinter)
            End If
            Return bSet

        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Raw device-mode bytes, read and replaced by PromptDocumentProperties. The value is Nothing
    ''' until it is set.
    ''' </summary>
    Public Property DevMode() As Byte()
        Get
            Return devModeBytes
        End Get
        Set(ByVal Value As Byte())
            devModeBytes = Value
        End Set
    End Property
End Class
