' Stand-in for the 8085 simulator, the separate host program that the panel reaches through
' CreateObject("i8085simulatoride.server", ""). That host can't be had here. This class keeps
' the simulator's 64 KiB of memory and its 256 I/O ports, so what the panel stores with setmem
' and setio is what getmem and getio give back. It runs no 8085 program: reset and the
' interrupt requests are taken and do nothing, and the registers keep their power-on value 0.
Imports System.Runtime.InteropServices

<ProgId("i8085simulatoride.server")>
Public Class SimulatorServer

    Private ReadOnly memory(&HFFFF) As Byte
    Private ReadOnly ports(&HFF) As Byte

    Public Function getmem(ByVal address As Integer) As Integer
        Return memory(address)
    End Function

    Public Sub setmem(ByVal address As Integer, ByVal value As Integer)
        memory(address) = CByte(value And &HFF)
    End Sub

    Public Function getio(ByVal port As Integer) As Integer
        Return ports(port)
    End Function

    Public Sub setio(ByVal port As Integer, ByVal value As Integer)
        ports(port) = CByte(value And &HFF)
    End Sub

    Public Function geta() As Integer
        Return 0
    End Function

    Public Function getb() As Integer
        Return 0
    End Function

    Public Function getc() As Integer
        Return 0
    End Function

    Public Function getd() As Integer
        Return 0
    End Function

    Public Function gete() As Integer
        Return 0
    End Function

    Public Function getf() As Integer
        Return 0
    End Function

    Public Function geth() As Integer
        Return 0
    End Function

    Public Function getl() As Integer
        Return 0
    End Function

    ''' <summary>The kit's crystal, in MHz.</summary>
    Public Function getcrystal() As Double
        Return 6.144
    End Function

    Public Sub i8085reset()
    End Sub

    Public Sub i8085rst55()
    End Sub

    Public Sub i8085rst75()
    End Sub

    Public Sub i8085trap()
    End Sub

End Class
