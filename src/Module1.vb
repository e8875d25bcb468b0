Option Strict Off
Option Explicit On


Module Module1
    Public Ys(20) As Short 'locira pravi broj na x skali
    Public Ys21(20) As Short 'locira pravi broj na x skali
    Public Ys22(20) As Short 'locira pravi broj na x skali
    Public Ys23(20) As Short 'locira pravi broj na x skali
    Public Qs(20) As Short 'trenutni broj opisa u polju
    Public Sub Main()
        Application.Run(Form1)
    End Sub
    ' *** Pretvara decimalni broj u 2-cifreni HEX (ulaz:broj od 0 do 255)
    Public Function hex2(ByVal ulaz As Integer) As String
        ' Keeps only the last two hex digits, so 10 gives 0Ah and 256 gives 00h.
        hex2 = Right(("0" & Hex(ulaz)), 2) & "h"
    End Function
    ' *** Pretvara decimalni broj u 4-cifreni HEX (ulaz:broj od 0 do 65535)
    Public Function hex4(ByVal ulaz As Integer) As String
        ' 255 gives 00FFh, while 65536 loses its top digit and gives 0000h.
        hex4 = Right(("000" & Hex(ulaz)), 4) & "h"
    End Function
End Module
