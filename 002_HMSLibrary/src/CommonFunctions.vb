''' <summary>
''' Supplies lookup lists and number spelling: two shared builders return fresh VB Collections of
''' years and month abbreviations, and num_to_word spells an integer amount in Indian grouping of
''' hundreds, thousands, lakhs and crores.
''' </summary>
Public Class CommonFunctions

    Public Shared Function YearList() As Collection

        Dim YL As Collection = New Collection()

        ' Six entries, from two years before the current year to three after, in ascending order.
        For i As Int16 = -2 To 3
            YL.Add(Now.Year + i)
        Next
        Return YL
    End Function

    Public Shared Function MonthList() As Collection
        '1-Jan,2-Feb,3-Mar,4-Apr,5-May,6-Jun,7-Jul,8-Aug,9-Sep,10-Oct,11-Nov,12 Dec
        Dim ML As Collection = New Collection()
        ' The key is the month number as a string, so ML("3") returns "Mar", and insertion order
        ' makes the index ML(3) agree.
        ML.Add("Jan", "1")
        ML.Add("Feb", "2")
        ML.Add("Mar", "3")
        ML.Add("Apr", "4")
        ML.Add("May", "5")
        ML.Add("Jun", "6")
        ML.Add("Jul", "7")
        ML.Add("Aug", "8")
        ML.Add("Sep", "9")
        ML.Add("Oct", "10")
        ML.Add("Nov", "11")
        ML.Add("Dec", "12")

        Return ML
    End Function

    ''' <summary>
    ''' Function to convert number (integer) into text
    ''' </summary>
    Public Overloads Function num_to_word(ByVal strAmt As String) As String
        Try
            Dim strSingl() As String = {"One ", "Two ", "Three ",
                                "Four ", "Five ", "Six ",
                                "Seven ", "Eight ", "Nine ",
                                 "Ten ", "Eleven ", "Twelve ",
                                 "Thirteen ", "Fourteen ", "Fifteen ",
                                 "Sixteen ", "Seventeen ", "Eighteen ",
                                 "Nineteen "}
            Dim strDuble() As String = {"Twenty ", "Thirty ", "Fourty ",
                            "Fifty ", "Sixty ", "Seventy ",
                            "Eighty ", "Ninety "}
            Dim strPlace() As String = {"Hundred ", "Thousand ",
                            "Lakh ", "Crore "}
            Dim l As Long
            Dim lngDigits As Long
            Dim strWord As String = vbNullString

            ' Only the first nine characters are read, and the fraction is dropped, so lngDigits
            ' counts the integer digits.
            strAmt = Format(Val(Left(strAmt, 9)), "0.00")
            lngDigits = Len(strAmt) - 3
            l = lngDigits
            ' l counts the digits still unread from the right; tens places take two digits. For
            ' 12345, l=5 gives Twelve Thousand, l=3 gives Three Hundred and l=2 gives Fourty Five;
            ' zero adds no words.
            Do While l <> 0
                Select Case l
                    Case 1, 3, 4, 6, 8
                        Dim ch As Byte = Int(Val(Mid(strAmt, lngDigits - l + 1, 1)))
                        If ch <> 0 Then
                            strWord = strWord & strSingl(Left(ch, 1) - 1)
                            ' Int(l / 2) - 1 maps places 3, 4, 6 and 8 to Hundred, Thousand, Lakh
                            ' and Crore.
                            If l <> 1 Then strWord = strWord & strPlace(Int(l / 2) - 1)
                        End If
                        l -= 1
                    Case 2, 5, 7, 9
                        Dim ch As Byte = Int(Val(Mid(strAmt, lngDigits - l + 1, 2)))
                        If ch <> 0 Then
                            If ch > 19 Then
                                ' strDuble starts at Twenty, hence the tens digit minus 2; values
                                ' 1 to 19 index strSingl directly.
                                strWord = strWord & strDuble(Left(ch, 1) - 2)
                                If Int(Right(ch, 1)) Then strWord = strWord & strSingl(Right(ch, 1) - 1)
                            Else
                                strWord = strWord & strSingl(Left(ch, 2) - 1)
                            End If
                            If l <> 2 Then strWord = strWord & strPlace(Int(l / 2) - 1)
                        End If
                        l -= 2
                End Select
            Loop
            Return strWord
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
