''' <summary>
''' Collects search options from a form of check boxes into one parameter string made of six
''' segments joined by "|". Multi-choice boxes add or remove comma-separated tokens in their segment
''' through CheckPara. Three-box groups act as exclusive choices that set a single value in the
''' second and third segments. The segment fields hold state between clicks, and nothing reaches the
''' combined ChaPara until Button1 rebuilds it and hides the form. Callers read the result through
''' _ChaPara, which reflects the last Button1 click or, before any click, the start values.
''' </summary>
Public Class BaiduSeting
  Public Property _ChaPara() As String
    Get
      _ChaPara = ChaPara
    End Get
    Set(ByVal value As String)
      ' Setting replaces only the combined string. The six segment fields keep their values, so
      ' the next Button1 click rebuilds from them and overwrites what was set here.
      ChaPara = value
    End Set
  End Property

  ''' <summary>
  ''' Each list segment holds comma-separated tokens. The start values carry leading and trailing
  ''' commas, but after CheckPara runs, a sorted list has neither and an unsorted one keeps at most
  ''' a trailing comma.
  ''' </summary>
  Private chaPara1 As String = ",2,3,4,"  '收录情况
  Private chaPara2 As String = "1"    '反链检索情况
  Private chaPara3 As String = "1"    '相关网站
  Private chaPara4 As String = "1"    '百度爬行情况
  Private chaPara5 As String = ",3,4,5,6,7,8,"      '百度状态
  Private chaPara6 As String = ",.com,"    '域名抵触分析与域名相关度
  ''' <summary>
  ''' Built once at construction from the start values, so before Button1 it reads
  ''' ",2,3,4,|1|1|1|,3,4,5,6,7,8,|,.com," with the outer commas still in place.
  ''' </summary>
  Private ChaPara As String = chaPara1 + "|" + chaPara2 + "|" + chaPara3 + "|" + chaPara4 + "|" + chaPara5 + "|" + chaPara6

  Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
    ' _CheckValue is read as the state after the click, so True means add the token and False
    ' means remove it.
    Dim ChaParaIsSel As Boolean = CheckBox1._CheckValue
    ' Sorted, and these single-digit tokens sort as strings in numeric order. For example,
    ' ",2,3,4," with "5," added becomes ",2,3,4,,5,", which comes back as "2,3,4,5".
    chaPara1 = CheckPara(chaPara1, "2,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
    Dim ChaParaIsSel As Boolean = CheckBox2._CheckValue
    chaPara1 = CheckPara(chaPara1, "3,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
    Dim ChaParaIsSel As Boolean = CheckBox3._CheckValue
    chaPara1 = CheckPara(chaPara1, "4,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
    Dim ChaParaIsSel As Boolean = CheckBox4._CheckValue
    chaPara1 = CheckPara(chaPara1, "5,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.Click
    Dim ChaParaIsSel As Boolean = CheckBox5._CheckValue
    chaPara1 = CheckPara(chaPara1, "6,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.Click
    ' Each box in this trio forces itself on and the other two off, so the segment holds exactly
    ' one of "1", "2" or "3" whatever the earlier state.
    CheckBox6._CheckValue = True
    CheckBox7._CheckValue = False
    CheckBox8._CheckValue = False
    chaPara2 = "1"
  End Sub

  Private Sub CheckBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.Click
    CheckBox7._CheckValue = True
    CheckBox6._CheckValue = False
    CheckBox8._CheckValue = False
    chaPara2 = "2"
  End Sub

  Private Sub CheckBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.Click
    CheckBox8._CheckValue = True
    CheckBox6._CheckValue = False
    CheckBox7._CheckValue = False
    chaPara2 = "3"
  End Sub

  Private Sub CheckBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.Click
    ' Shows a message and changes no segment.
    MsgBox("该功能极度占用资源，暂时取消")
  End Sub

  Private Sub CheckBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.Click
    CheckBox10._CheckValue = True
    CheckBox11._CheckValue = False
    CheckBox12._CheckValue = False
    chaPara3 = "1"
  End Sub
  Private Sub CheckBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.Click
    CheckBox11._CheckValue = True
    CheckBox12._CheckValue = False
    CheckBox10._CheckValue = False
    chaPara3 = "2"
  End Sub

  Private Sub CheckBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.Click
    CheckBox12._CheckValue = True
    CheckBox11._CheckValue = False
    CheckBox10._CheckValue = False
    chaPara3 = "3"
  End Sub

  Private Sub CheckBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.Click
    Dim ChaParaIsSel As Boolean = CheckBox13._CheckValue
    chaPara4 = CheckPara(chaPara4, "1,", ChaParaIsSel, True)
  End Sub
  Private Sub CheckBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.Click
    Dim ChaParaIsSel As Boolean = CheckBox14._CheckValue
    chaPara4 = CheckPara(chaPara4, "2,", ChaParaIsSel, True)
  End Sub

  Private Sub CheckBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.Click
    Dim ChaParaIsSel As Boolean = CheckBox15._CheckValue
    ' These tokens are groups of codes that are added or removed together. The list stays
    ' unsorted, so groups keep their click order; a string sort would have placed "10" before "9".
    chaPara5 = CheckPara(chaPara5, "3,4,5,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.Click
    Dim ChaParaIsSel As Boolean = CheckBox16._CheckValue
    chaPara5 = CheckPara(chaPara5, "6,7,8,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.Click
    Dim ChaParaIsSel As Boolean = CheckBox17._CheckValue
    chaPara5 = CheckPara(chaPara5, "9,10,11,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.Click
    Dim ChaParaIsSel As Boolean = CheckBox18._CheckValue
    chaPara5 = CheckPara(chaPara5, "12,13,14,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.Click
    Dim ChaParaIsSel As Boolean = CheckBox19._CheckValue
    chaPara5 = CheckPara(chaPara5, "15,16,17,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.Click
    MsgBox("该功能极度占用资源，暂时取消")
  End Sub

  Private Sub CheckBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.Click
    Dim ChaParaIsSel As Boolean = CheckBox21._CheckValue
    ' Domain suffix tokens are kept in click order. Removing ".com," from the start value ",.com,"
    ' leaves an empty list, which CheckPara returns as "".
    chaPara6 = CheckPara(chaPara6, ".com,", ChaParaIsSel, False)
  End Sub
  Private Sub CheckBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.Click
    Dim ChaParaIsSel As Boolean = CheckBox22._CheckValue
    chaPara6 = CheckPara(chaPara6, ".net,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.Click
    Dim ChaParaIsSel As Boolean = CheckBox23._CheckValue
    chaPara6 = CheckPara(chaPara6, ".org,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.Click
    Dim ChaParaIsSel As Boolean = CheckBox24._CheckValue
    chaPara6 = CheckPara(chaPara6, ".cn,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.Click
    Dim ChaParaIsSel As Boolean = CheckBox25._CheckValue
    chaPara6 = CheckPara(chaPara6, ".info,", ChaParaIsSel, False)
  End Sub

  Private Sub CheckBox6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.Load

  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' Rebuilt from the six segment fields on every click, so check box changes reach the result
    ' only here.
    ChaPara = chaPara1 + "|" + chaPara2 + "|" + chaPara3 + "|" + chaPara4 + "|" + chaPara5 + "|" + chaPara6
    ' The loop repeats because a single Replace pass turns ",,," into ",," and would leave a
    ' doubled comma.
    While InStr(ChaPara, ",,") <> 0
      ChaPara = Replace(ChaPara, ",,", ",")
    End While
    ' Hides rather than closes, so the instance stays alive and _ChaPara can still be read
    ' afterwards.
    Me.Visible = False
  End Sub

  Private Function CheckPara(ByVal ThisPara As String, ByVal Numb As String, ByVal ChaParaIsSel As Boolean, ByVal ParaIsSort As Boolean) As String
    ' Removal edits the text and addition appends to it. Both can leave empty or doubled commas,
    ' which the later steps clean up.
    If ChaParaIsSel = False Then
      ' This is plain substring removal, so a token must not occur inside another token of the
      ' same list. A sorted list, or the start value "1", has no trailing comma, so one is added
      ' first to let the last token match.
      ThisPara = Replace(ThisPara & ",", Numb, "")
    Else
      ' Appends without checking for an existing copy, so a token added twice appears twice.
      ThisPara = ThisPara + "," + Numb
    End If
    ' After this loop Split yields no empty tokens between items, only possibly one at either end.
    While InStr(ThisPara, ",,") <> 0
      ThisPara = Replace(ThisPara, ",,", ",")
    End While
    Dim theArray As Array
    Dim tempPara As String
    theArray = Split(ThisPara, ",")
    tempPara = ""
    ' When sorting, empty strings from a leading or trailing comma sort first, so the join below
    ' drops them all and the result has no outer commas.
    If ParaIsSort Then
      Array.Sort(theArray)
    End If
    For i = 0 To UBound(theArray)
      Dim tempword As String = theArray(i)
      ' The first token that is not empty starts the result, and empty tokens before it are
      ' skipped. An empty token after it adds a bare comma, so the unsorted "6,7,8," splits with a
      ' trailing "" and comes back as "6,7,8,".
      If tempPara <> "" Then
        tempPara += "," + tempword
      Else
        tempPara = tempword
      End If
    Next
    Return tempPara
  End Function
End Class
