''' <summary>
''' Helpers shared by forms: number text is formatted with thousands separators and fixed decimals,
''' dates are rendered in fixed patterns under the invariant or current culture, and ListView rows
''' are coloured, numbered, checked for duplicates and summed. formatNo is the common formatter,
''' reused by ListViewSumData and LoopFormatText so totals and textbox values share one two-decimal
''' style. The KeyNo overloads are meant to be called from a TextBox KeyPress handler and filter
''' keys by blanking the character and marking the event handled.
''' </summary>
Public Class formatData
    Public ListviewDupAt As Integer = -1

    'วิธีใช้
    '1. Declare
    'Dim f As new formatData
    '2. Code
    'Textbox1.Text = f.formatNo(textbox3.text)
    Public Function formatNo(ByVal No As String) As String
        ' Numeric text is converted to Double and formatted, e.g. "1234.5" becomes "1,234.50";
        ' anything IsNumeric rejects is returned unchanged.
        Dim value As Double = 0, price As String = ""
        If IsNumeric(No) Then
            value = No
            price = Format(value, "###,##0.00")
        Else : price = No
        End If
        Return price
    End Function
    '1. Declare
    'Dim f As new formatData
    '2. Code
    'Textbox1.Text = f.formatNo(textbox3.text,0)
    'ถ้าให้ค่าของ point 0=###,##0, 1=###,###0.0 ,2=###,##0.00 
    Public Function formatNo(ByVal No As String, ByVal point As Integer) As String
        Dim value As Double = 0, price As String = ""
        If IsNumeric(No) Then
            value = No
            ' Decimals follow point, e.g. 1234.56 gives "1,235" for 0, "1,234.6" for 1 and
            ' "1,234.56" for 2; any other value falls back to two decimals.
            If (point = 0) Then price = Format(value, "###,##0") Else If (point = 1) Then price = Format(value, "###,###0.0") Else If (point = 2) Then price = Format(value, "###,##0.00") Else price = Format(value, "###,##0.00")
        Else : price = No
        End If
        Return price
    End Function

    'Param InputyourDate as Date
    'Return MM/d/yy
    Public Function dtformatInvariantInfo(ByVal InputyourDate As Date) As String
        ' The invariant culture keeps the slash and the Gregorian year whatever the machine's
        ' settings; month is always two digits, day is not padded.
        Return InputyourDate.ToString("MM/d/yy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
    End Function

    'Param InputyourDate as Date
    'Return yyyy/MM/dd
    Public Function dtformatInvariantInfoYYYYMMdd(ByVal InputyourDate As Date) As String
        Return InputyourDate.ToString("yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
    End Function

    'Param InputyourDate as Date
    'Return MM/d/yy
    Public Function dtformatCurrentInfo(ByVal InputyourDate As Date) As String
        ' Under CurrentInfo the slash becomes the current culture's date separator and the year
        ' comes from that culture's calendar, so output can differ between machines.
        Return InputyourDate.ToString("MM/d/yy", System.Globalization.DateTimeFormatInfo.CurrentInfo)
    End Function

    'Param InputyourDate as Date
    'Return d/MM/yyyy
    Public Function dtformatCurrentInfo_with_ddmmyyyy(ByVal InputyourDate As Date) As String
        Return InputyourDate.ToString("d/MM/yyyy", System.Globalization.DateTimeFormatInfo.CurrentInfo)
    End Function


    'รับ วันที่เวลา ส่งค่าออกเป็น ปี 2 หลัก เช่น 52 
    'Param InputyourDate as Date
    'Return YY 
    Public Function GetYearThai(ByVal InputyourDate As Date) As String
        Return InputyourDate.ToString("yy", System.Globalization.DateTimeFormatInfo.CurrentInfo)
    End Function
    'รับ วันที่เวลา ส่งค่าออกเป็น เดือน
    'Param InputyourDate as Date
    'Return MM 
    Public Function GetMonthThai(ByVal InputyourDate As Date) As String
        Return InputyourDate.ToString("MM", System.Globalization.DateTimeFormatInfo.CurrentInfo)
    End Function

    Public Function FileNameWithoutExtension(ByVal FullPath As String) As String
        Return IO.Path.GetFileNameWithoutExtension(FullPath)
    End Function


    'Param InputyourDate as Date
    'Return yyyy/MM/dd
    Public Function dtformatYYYYMMdd(ByVal InputyourDate As Date) As String
        Return InputyourDate.ToString("yyyy/MM/dd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
    End Function

    Public Sub ListViewSetColor(ByVal l As ListView)
        ' Rows alternate starting with white at index 0, e.g. five rows give white at 0, 2 and 4
        ' and the tinted colour at 1 and 3; run it again after rows change to restore the pattern.
        Dim rowColor As Color = System.Drawing.Color.FromArgb(&HF1, &HF0, &HC8)
        Dim i As Integer = 0
        Dim jumpEven As Boolean = False
        For i = 0 To l.Items.Count - 1
            If jumpEven = False Then
                jumpEven = True
                l.Items(i).BackColor = Color.White
            Else
                l.Items(i).BackColor = rowColor
                jumpEven = False
            End If
        Next
    End Sub

    'ถ้าข้อมูลซ้ำ จะได้ true
    'data=row ที่ต้องการให้เช็ค หากค่าใน l (listview) มีซ้ำค่าที่รับมา c=column ที่ต้องการตรวจ ให้คืนค่า true
    Public Function ListViewDupData(ByVal l As ListView, ByVal c As Integer, ByVal data As String) As Boolean
        Dim i As Integer
        Dim dup As Boolean = False
        ' Column 0 is checked through the item's own Text, other columns through SubItems, which
        ' must exist on every row. The comparison is exact and case-sensitive and stops at the
        ' first match; an empty list gives False.
        If c <> 0 Then
            For i = 0 To l.Items.Count - 1
                If l.Items(i).SubItems(c).Text = data Then
                    dup = True
                    Exit For
                End If
            Next
        Else
            For i = 0 To l.Items.Count - 1
                If l.Items(i).Text = data Then
                    dup = True
                    Exit For
                End If
            Next
        End If
        Return dup
    End Function


    'เอาข้อมูลใน listview ออกมาบวกที่ column ที่ระบุ แล้ว return ค่ากลับไว้ใน function ชื่ออะไรก็ได้
    Public Function ListViewSumData(ByVal l As ListView, ByVal c As Integer) As String
        Dim i As Integer
        Dim sum As Double = 0
        For i = 0 To l.Items.Count - 1
            ' Each cell's text is converted implicitly to Double, so every row needs a numeric
            ' value in column c; an empty list gives "0.00".
            sum += l.Items(i).SubItems(c).Text
        Next
        Return formatNo(sum)
    End Function

    'ใส่เลขลำดับใน column แรกของ listview
    Public Sub ListviewRunNo(ByVal l As ListView)
        Dim i As Integer

        For i = 0 To l.Items.Count - 1
            ' Overwrites the first column with 1-based positions, so call it again after rows are
            ' removed or reordered.
            l.Items(i).Text = i + 1
        Next
    End Sub

    'อ่าน control ทั้งหมดใน groupbox
    Public Sub LoopFormatText(ByVal G As Windows.Forms.GroupBox)
        ' Only TextBoxes directly inside the group are visited; empty ones become "0.00", numeric
        ' ones are reformatted and other text is left as typed.
        For Each ctl As Control In G.Controls
            If TypeOf ctl Is TextBox Then
                If ctl.Text = "" Then
                    ctl.Text = "0.00"
                ElseIf IsNumeric(ctl.Text) Then
                    ctl.Text = formatNo(ctl.Text)
                End If

            End If
        Next
    End Sub
    Public Function GetFileNameFromPath(ByVal FullPath As String) As String
        Return IO.Path.GetFileName(FullPath)
    End Function


    Public Sub KeyNo(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim n As Short = Asc(e.KeyChar)
        Dim s = "0123456789."
        n = Asc(Chr(n))
        ' Codes of 26 or below, such as Backspace, pass through; any other character outside
        ' digits and the dot becomes Chr(0), triggers a message box and is marked handled so the
        ' TextBox drops it.
        If n > 26 Then
            If InStr(s, Chr(n)) = 0 Then
                n = 0
                MsgBox("ใส่ได้เฉพาะตัวเลขเท่านั้น", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ลองอีกครั้ง")
            End If
        End If
        e.KeyChar = Chr(n)
        If n = 0 Then
            e.Handled = True
        End If

    End Sub
    Public Function KeyNo(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal ReturnMsg As Boolean) As Boolean
        Dim n As Short = Asc(e.KeyChar)
        ' Same filtering as the other overload but also accepts the minus sign and shows no
        ' message; returns True only for an accepted printable key, so control keys return False
        ' although they pass through.
        Dim s = "0123456789.-"
        Dim b As Boolean = False
        n = Asc(Chr(n))
        If n > 26 Then
            If InStr(s, Chr(n)) = 0 Then
                n = 0
                b = False
            Else
                b = True
            End If
        End If
        e.KeyChar = Chr(n)
        If n = 0 Then
            e.Handled = True
        End If
        Return b
    End Function

End Class
