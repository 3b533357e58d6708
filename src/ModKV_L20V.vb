''' <summary>
''' Builds the fields of the host-link commands sent to a Keyence KV PLC through its KV-L20V unit.
''' </summary>
Module ModKV_L20V
    ''' <summary>
    ''' The device number in five decimal digits.
    ''' </summary>
    Public Function DoKeyenceMakeMemoryAdrStr(ByVal adr As Integer) As String
        Return adr.ToString("00000")
    End Function

    ''' <summary>
    ''' "U" (unsigned): five digits; "D" (signed): a sign and five digits.
    ''' </summary>
    Public Function DoKeyenceMakeDataStr(ByVal data As Integer, ByVal type As String) As String
        If type = "D" Then
            Return If(data < 0, "-", "+") & Math.Abs(data).ToString("00000")
        End If
        Return data.ToString("00000")
    End Function
End Module
