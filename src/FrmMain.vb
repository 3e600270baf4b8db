<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the designer uses for components that are not child controls, so that they are
    ''' disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private Declare Function inet_addr Lib "wsock32.dll" (ByVal s As String) As Integer
    ''' <summary>
    ''' SendARP sends an ARP request for an IPv4 address and reports the hardware address that
    ''' answers. DestIP and SrcIP are IPv4 addresses in network byte order, as inet_addr returns
    ''' them; passing 0 as SrcIP lets Windows pick the source interface itself. PhyAddrLen is both
    ''' input and output: on entry it must hold the size in bytes of the buffer behind pMACAddr, and
    ''' on return it holds the number of bytes actually written. A return value of 0 means success;
    ''' any other value is a Win32 error code, and the buffer should then not be relied on.
    ''' </summary>
    Private Declare Function SendARP Lib "iphlpapi.dll" (ByVal DestIP As Integer, ByVal SrcIP As Integer, ByRef pMACAddr As Integer, ByRef PhyAddrLen As Integer) As Integer
    ''' <summary>
    ''' RtlMoveMemory copies bcount bytes from src to dst and copes with overlapping ranges. Because
    ''' src is declared as a single Integer, bcount must not exceed 4, and dst must have at least
    ''' bcount writable bytes behind it; the declaration itself checks neither length.
    ''' </summary>
    Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef dst As Byte, ByRef src As Integer, ByVal bcount As Integer)
End Class
