' Validates what the user types into the program's RichTextBox and TextBox fields, using a spec
' kept in each control's Tag: a type letter, then a minimum and a maximum, each closed by a bar,
' read from the third character on. RangeCheck drops disallowed characters as the user types and
' then range-checks the result through CompareMinMax. The frequency routines check a coarse band
' chosen by VHFmodel first and then the radio's own limits. All routines share the module-level
' type, minimum, maximum and digit count, so each one reparses the Tag or reloads the limits
' before comparing. A rejected value turns red while a warning box is open, then OldValue is
' restored, the field is cleared or it is set to the minimum.
Option Explicit On
Imports System.Windows.Forms
Imports System.Math
Imports System


Module Range
    'Range checking parameters
    Const INTEGER_FIELD As Short = 0
    Const DOUBLE_FIELD As Short = 1
    Const FREQ_FIELD As Short = 2
    Const PHONE_FIELD As Short = 3
    Const TEXT_FIELD As Short = 4
    ''' <summary>
    ''' Type code of the current field; a Tag starting with any letter other than D, F, I, P or T
    ''' leaves it unchanged, so the previous field's type carries over.
    ''' </summary>
    Dim thisFieldType As Short
    ''' <summary>
    ''' Character count of the minimum as written in the Tag; RangeCheck skips the range test until
    ''' the field holds that many characters.
    ''' </summary>
    Dim thisMinDigits As Short
    ''' <summary>
    ''' Limits shared by every routine here; ParseFieldMinMax fills them from a Tag, while both
    ''' FreqRangeCheck overloads and FreqCompareMinMax overwrite them with frequency limits.
    ''' </summary>
    Dim thisMax, thisMin As Double

    Public Sub RangeCheck(ByRef field As RichTextBox)
        Dim char_Renamed As Byte
        Dim okChars As String
        Dim i As Short
        Dim typedText, fieldstring As String

        If field.Text = "" Then Exit Sub

        typedText = field.Text
        fieldstring = field.Tag
        ' Both the limits and the type must be parsed before filtering, since goodKey uses the
        ' type and, for integer fields, thisMin to decide whether to allow a minus sign.
        ParseFieldMinMax(fieldstring)
        fieldstring = field.Tag
        ParseFieldType(fieldstring)

        okChars = ""
        For i = 1 To Len(typedText)
            ' Each character is tested on its own, and each rejected one beeps and is dropped, so
            ' pasting 1a2 into an integer field leaves 12 after one beep.
            char_Renamed = Asc((Mid(typedText, i, 1)))
            If goodKey(thisFieldType, char_Renamed) Then
                okChars = okChars + Chr(char_Renamed)
            Else
                Beep()
            End If
        Next

        field.Text = okChars
        ' If every character was rejected, the field is now empty and no range message follows.
        If okChars = "" Then Exit Sub
        'if this is a phone or text field, just exit subroutine here
        If thisFieldType = PHONE_FIELD Or thisFieldType = TEXT_FIELD Then Exit Sub

        ' Partial entries are not checked yet. With a Tag minimum of 100 (three digits), typing 5
        ' gives a length of 1, so no out-of-range box appears until three characters are present.
        If Len(field.Text) < thisMinDigits Then Exit Sub

        ' CompareMinMax reparses the Tag itself and clears the field on failure; its result is not
        ' used here.
        CompareMinMax(field)
        Exit Sub
    End Sub
    ''' <summary>
    ''' TextBox overload that checks only the radio's own limits, read from the ReadOnlys high and
    ''' low values through freqToStr. On failure it warns and returns False but keeps the entered
    ''' text.
    ''' </summary>
    Public Function FreqRangeCheck(ByRef field As TextBox) As Boolean
        Dim IsOk As Boolean = True
        Dim msgArray() As String

        If field.Text = "" Then Return IsOk

        thisMax = Val(freqToStr(RadioData.ReadOnlys.RADFRQH))
        thisMin = Val(freqToStr(RadioData.ReadOnlys.RADFRQL))
        ' The text is compared directly with the Double limits, so VB converts it to a number for
        ' each comparison.
        If field.Text > thisMax Or field.Text < thisMin Then
            ' Red is set before the modal box and reset after it, so the field shows red only
            ' while the warning is open.
            field.ForeColor = Drawing.Color.Red
            msgArray = {"Frequency entered is outside the radio's specified range of ", CStr(thisMin), " to ", CStr(thisMax), " MHz"}
            MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Warning!")
            field.ForeColor = Drawing.Color.Black
            field.BackColor = Drawing.Color.White
            IsOk = False
        End If

        Return IsOk
    End Function
    ''' <summary>
    ''' RichTextBox overload that runs three checks in order and stops at the first failure:
    ''' MURS-only frequencies on a non-MURS model, then the coarse band in FreqCompareMinMax, then
    ''' the radio's own high and low limits.
    ''' </summary>
    Public Function FreqRangeCheck(ByRef field As RichTextBox) As Boolean
        Dim IsOk As Boolean = True
        Dim i As Short
        Dim msgArray() As String

        If field.Text = "" Then Return IsOk

        If Not Globals.MURS Then
            ' Only the first five entries of MURS_Freq_Tbl are compared, by exact numeric equality
            ' with Val of the text.
            For i = 0 To 4
                If Val(field.Text) = Globals.MURS_Freq_Tbl(i) Then
                    field.ForeColor = Drawing.Color.Red
                    MsgBox("Frequency entered is not for this model. This frequency can only be used in a MURs model.", MsgBoxStyle.Exclamation, "Invalid Frequency!")
                    field.Text = Globals.OldValue
                    field.ForeColor = Drawing.Color.Black
                    IsOk = False
                    ' Exit Function leaves the function's own return value at its default of
                    ' False.
                    Exit Function
                End If
            Next
        End If

        If FreqCompareMinMax(field) Then
            thisMax = Val(freqToStr(RadioData.ReadOnlys.RADFRQH))
            thisMin = Val(freqToStr(RadioData.ReadOnlys.RADFRQL))
            If field.Text > thisMax Or field.Text < thisMin Then
                field.ForeColor = Drawing.Color.Red
                ' On a VHF model, a value under 130 gets its own message and is restored from
                ' OldValue; other out-of-limit values are warned about but left in the field.
                If VHFmodel And field.Text < 130 Then
                    MsgBox("Frequency entered is less than the minimal limit of 130.000 MHz.", MsgBoxStyle.Exclamation, "Warning!")
                    field.Text = Globals.OldValue
                Else
                    msgArray = {"Frequency entered is outside the radio's specified range of ", CStr(thisMin), " to ", CStr(thisMax), " MHz."}
                    MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Warning!")
                End If
                field.ForeColor = Drawing.Color.Black
                IsOk = False
            End If
        Else
            ' FreqCompareMinMax has already shown its message and restored OldValue.
            IsOk = False
        End If
        Return IsOk
    End Function
    ''' <summary>
    ''' Coarse band test, inclusive: 400 to 499 for non-VHF models and 100 to 199 for VHF. For
    ''' example, on VHF 162.55 passes, while 462 fails, shows the box and is replaced by
    ''' Globals.OldValue.
    ''' </summary>
    Public Function FreqCompareMinMax(ByRef field As RichTextBox) As Boolean
        Dim msgArray() As String

        If Not VHFmodel Then
            thisMin = 400
            thisMax = 499
        Else
            thisMin = 100
            thisMax = 199
        End If

        ' An empty field becomes 0. A 0 is then accepted only when the transmit frequency box on
        ' frmConvChnl also reads 0; otherwise it fails the band test.
        If field.Text = "" Then field.Text = "0"
        If field.Text = "0" And field.Text = frmConvChnl.rtbTxFreq.Text Then Return True

        If Val(field.Text) < thisMin Or Val(field.Text) > thisMax Then
            field.ForeColor = Drawing.Color.Red
            msgArray = {"Value must be between ", CStr(thisMin), "MHz and ", CStr(thisMax), "MHz"}
            MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Drawing.Color.Black
            field.Text = Globals.OldValue
            Return False
        Else
            Return True
        End If

    End Function
    Public Function CompareMinMax(ByRef field As RichTextBox) As Boolean
        Dim fieldstring As String

        fieldstring = field.Tag
        ParseFieldMinMax(fieldstring)

        ' If no previous value was saved, the Tag minimum is stored as OldValue, as text.
        If Globals.OldValue = "" Then Globals.OldValue = thisMin
        If field.Text = "" Then field.Text = "0"
        If field.Text = "0" And field.Text = frmConvChnl.rtbTxFreq.Text Then Return True

        ' The over and under branches do the same thing: warn, clear the field, set a False result
        ' by assigning to the function name, and call frmMain.Show. With Tag limits 1 and 16, an
        ' entry of 20 takes the first branch.
        If Val(field.Text) > thisMax Then
            field.ForeColor = Drawing.Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Drawing.Color.Black
            field.BackColor = Drawing.Color.White
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()
        ElseIf Val(field.Text) < thisMin Then
            field.ForeColor = Drawing.Color.Red
            MsgBox("Value must be between " & thisMin & " and " & thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Drawing.Color.Black
            field.BackColor = Drawing.Color.White
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Works like CompareMinMax, but the message names the field by its AccessibleName, and
    ''' OldValue is seeded only in the below-minimum case.
    ''' </summary>
    Public Function CompareMinMaxRTB(ByRef field As RichTextBox) As Boolean
        Dim fieldstring As String
        Dim msgArray() As String

        fieldstring = field.Tag
        ParseFieldMinMax(fieldstring)

        If field.Text = "" Then field.Text = "0"
        If field.Text = "0" And field.Text = frmConvChnl.rtbTxFreq.Text Then Return True

        If Val(field.Text) > thisMax Then
            field.ForeColor = Drawing.Color.Red
            msgArray = {"The value for """, field.AccessibleName, """ must be between ", CStr(thisMin), " and ", CStr(thisMax)}
            MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Drawing.Color.Black
            field.BackColor = Drawing.Color.White
            field.Text = ""
            CompareMinMaxRTB = False
            frmMain.Show()
        ElseIf Val(field.Text) < thisMin Then
            field.ForeColor = Drawing.Color.Red
            ' When no previous value exists, the minimum is stored as OldValue and the longer
            ' message is shown; the field itself is still cleared below.
            If Globals.OldValue = "" Then
                Globals.OldValue = thisMin
                msgArray = {"The value for """, field.AccessibleName, """ must be between ", CStr(thisMin), " and ", CStr(thisMax), ". The """, field.AccessibleName, """ is being set to ", CStr(thisMin), "."}
                MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Out of Range!")
            Else
                msgArray = {"The value for """, field.AccessibleName, """ must be between ", CStr(thisMin), " and ", CStr(thisMax)}
                MsgBox(String.Concat(msgArray), MsgBoxStyle.Exclamation, "Out of Range!")
            End If
            field.ForeColor = Drawing.Color.Black
            field.BackColor = Drawing.Color.White
            field.Text = ""
            CompareMinMaxRTB = False
            frmMain.Show()
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Silent variant: no message is shown, and an out-of-range value is replaced by the minimum.
    ''' With Tag limits 0 and 15, entering 20 sets the field to 0 and returns False.
    ''' </summary>
    Public Function CompareMinMax2(ByRef field As RichTextBox) As Boolean
        Dim isOk As Boolean = True
        Dim fieldstring As String

        fieldstring = field.Tag
        ParseFieldMinMax(fieldstring)

        If field.Text > thisMax Or field.Text < thisMin Then
            field.Text = thisMin
            isOk = False
        End If
        CompareMinMax2 = isOk
    End Function
    Private Sub ParseFieldType(ByRef varstr As String)
        Dim entrychar As Byte

        entrychar = Asc(Microsoft.VisualBasic.Left(varstr, 1))
        Select Case entrychar
            Case Asc("D")
                thisFieldType = DOUBLE_FIELD
            Case Asc("F")
                thisFieldType = FREQ_FIELD
            Case Asc("I")
                thisFieldType = INTEGER_FIELD
            Case Asc("P")
                thisFieldType = PHONE_FIELD
            Case Asc("T")
                thisFieldType = TEXT_FIELD
        End Select
    End Sub
    ''' <summary>
    ''' Scans from the third character to the end, collecting characters into numstr. The first bar
    ''' converts them to thisMin and records their count in thisMinDigits; each later bar converts
    ''' them to thisMax. For the Tag I 10|500| this gives a minimum of 10, two minimum digits and a
    ''' maximum of 500. Only text closed by a bar is converted, and the loop ends once Mid returns
    ''' an empty string past the end.
    ''' </summary>
    Public Sub ParseFieldMinMax(ByRef varstr As String)
        Dim testchar As String
        Dim numstr As String
        Dim ptr As Short
        Dim onmax As Boolean

        numstr = ""
        ptr = 3 'position 3 is the first space for min after the first 2 chars
        onmax = False
        Do
            testchar = Mid(varstr, ptr, 1)
            If testchar = "|" Then
                If onmax Then
                    thisMax = CDbl(numstr)
                Else
                    thisMin = CDbl(numstr)
                    thisMinDigits = Len(numstr)
                End If
                numstr = ""
                onmax = True
            Else
                numstr = numstr + testchar
            End If
            ptr = ptr + 1
        Loop Until testchar = ""
    End Sub
    ''' <summary>
    ''' Digits are accepted before the type is consulted, so every type accepts 0 to 9. The Select
    ''' only adds extras, and anything not matched falls through to False.
    ''' </summary>
    Private Function goodKey(ByRef fieldType As Short, ByRef char_Renamed As Byte) As Boolean
        If char_Renamed >= Asc("0") And char_Renamed <= Asc("9") Then Return True
        Select Case fieldType
            Case INTEGER_FIELD
                ' allow "-" characters
                If thisMin < 0 And char_Renamed = Asc("-") Then Return True
            Case DOUBLE_FIELD
                ' allow "." character
                If char_Renamed = Asc(".") Then Return True
            Case FREQ_FIELD
                ' allow "." character
                If char_Renamed = Asc(".") Then Return True
            Case PHONE_FIELD
                '' allow for "#,*," character set
                If (char_Renamed = Asc("#")) Or (char_Renamed = Asc("*")) Or (char_Renamed = Asc(",")) Then Return True
            Case TEXT_FIELD
                'but everything in between is ok
                If char_Renamed >= Asc(" ") And char_Renamed <= Asc("~") Then Return True
        End Select
        ' something else is not
        Return False
    End Function
    ''' <summary>
    ''' Turns a frequency string into a fixed width. Empty or zero input gives 0, input longer than
    ''' eight characters is cut to eight, and zeros are added up to eight characters. 149.5 becomes
    ''' 149.5000, while a bare 149 first gets a point and becomes 149.00000.
    ''' </summary>
    Public Function PadFreqField(ByRef inFreq As String) As String
        Dim paddedFreq As String
        Dim slen As Short

        'Return if freq value not present
        If inFreq = "" Then Return "0"
        ' Any value that CShort converts to zero, such as 0.000, also returns 0.
        If CShort(inFreq) = 0 Then Return "0"
        slen = Len(inFreq)
        If slen > 8 Then inFreq = Microsoft.VisualBasic.Left(inFreq, 8) : slen = 8
        'check for the leading 3 digit freq (e.g. 149)
        paddedFreq = inFreq
        If slen = 3 Then paddedFreq = paddedFreq & "."
        'add zeros
        paddedFreq = paddedFreq & New String("0", 8 - slen)
        Return paddedFreq
    End Function

End Module
