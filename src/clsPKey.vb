''' <summary>
''' Converts a disk number to a dashed key and back. getPKey writes each character code as three
''' digits and reorders the first 33 digits into seven groups. GetHDDNo restores that order and
''' turns each digit triple back into a character.
''' </summary>
Public Class clsPKey

    Public Function getPKey(ByVal hddNo As String)

        Dim strPKeyH As String = ("")
        Dim temp As String = ("")
        For i As Long = 0 To hddNo.Length - 1 Step 1

            temp = ""

            temp = Asc(hddNo.Substring(i, 1 + 0))

            Select Case temp.Length()
                Case 1
                    ' For example, "A" gives 65, which is padded to 065.
                    temp = ("00") + temp
                Case 2
                    temp = ("0") + temp
            End Select

            strPKeyH = strPKeyH + temp

        Next

        ' Input under 11 characters makes Substring throw, and only the first 11 characters
        ' survive into the 39-character key.
        Return strPKeyH.Substring(8, 5) + "-" + strPKeyH.Substring(28, 5) + "-" + strPKeyH.Substring(18, 5) + "-" + strPKeyH.Substring(0, 3) + "-" + strPKeyH.Substring(23, 5) + "-" + strPKeyH.Substring(13, 5) + "-" + strPKeyH.Substring(3, 5)

    End Function

    Public Function GetHDDNo(ByVal PKey As String)


        Dim strPKeyH As String = ""

        strPKeyH = PKey.Substring(18, 3) + PKey.Substring(34, 5) + PKey.Substring(0, 5) + PKey.Substring(28, 5) + PKey.Substring(12, 5) + PKey.Substring(22, 5) + PKey.Substring(6, 5)

        Dim strHDDNo As Object = ("")

        For i As Long = 0 To strPKeyH.Length - 1 Step 3

            strHDDNo = strHDDNo & Chr(CInt(strPKeyH.Substring(i, 0 + 3)))

        Next

        Return strHDDNo

    End Function

End Class
