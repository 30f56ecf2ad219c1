Module GoogleCh
    '<文件名称>Google PR算法.vba</文件名称>
    '<程序例名称>curl</程序例名称>
    '<语言>QB , VBA, VB.NET</语言>
    '<说明>Google PR算法</说明>
    '<日期>2012-10-14</日期>
    Function app_hash_url(ByVal Url)
        Dim intSL, intAL, Hash, mc
        mc = "Mining PageRank is AGAINST GOOGLE'S TERMS OF SERVICE."
        intAL = &H1020345
        ' CR and LF are removed before hashing, so a pasted line with a line break hashes the same
        ' as without it.
        Url = Replace(Url, Chr(13), "")
        Url = Replace(Url, Chr(10), "")
        Dim cv, i, mi
        For i = 1 To Len(Url)
            mi = i Mod 87
            cv = Mid(mc, mi, 1)

            Dim oi
            On Error Resume Next
            ' On Error Resume Next above lets the loop carry on if this line raises; intAL then
            ' keeps its value from the previous step.
            oi = Asc(cv) Xor Asc(Mid(Url, i, 1))
            intAL = intAL Xor oi
            ' And binds tighter than Or, so this keeps the top 9 bits shifted down and ORs in the
            ' value shifted left by 9, which rotates the 32-bit value left by 9.
            intAL = sr(intAL, 23) And 511 Or sl(intAL, 9)
        Next
        ' The result is "8" followed by the lowercase hex of the final value, and it is sent as ch
        ' in GooglePrUrl.
        app_hash_url = LCase(8 & Hex(intAL))
    End Function
    Function sl(x, n)
        If n = 0 Then
            sl = x
            Exit Function
        End If

        Dim pw, module2, r

        ' pw is the bit that becomes the sign bit after shifting by n. Only the bits below it are
        ' multiplied, so the product cannot carry past 32 bits.
        pw = CLng(2 ^ (32 - n - 1))
        module2 = x And (pw - 1)
        r = module2 * CLng(2 ^ n)

        ' Moves bit (31-n) into the sign bit. Example: sl(&H800000, 8) gives &H80000000.
        If (x And pw) Then
            r = r Or &H80000000
        End If
        sl = (r)

    End Function
    Function sr(x, n)
        If n = 0 Then
            sr = x
            Exit Function
        End If


        Dim module2, r
        ' The sign bit is cleared so integer division works as an unsigned shift. It is put back
        ' at bit (31-n) below, so sr(&H80000000, 31) returns 1.
        module2 = x And &H7FFFFFFF
        If n = 31 Then
            r = 0
        Else
            r = module2 \ CLng(2 ^ n)
        End If

        If module2 <> x Then
            r = r Or CLng(2 ^ (32 - n - 1))
        End If
        sr = (r)

    End Function
End Module
