' Maps a frequency, given as a Single, to a small channel table number and an optional display
' tag, and builds a one-line label from them. The one function walks a long If/ElseIf chain of
' exact frequency matches. The first match sets the table number and, for some frequencies, a tag
' that goes both into the returned label and into the ByRef dst_Tag. Two form-level Boolean flags,
' CAN and CAN_GMRS, and the bw argument choose between alternative numbers or tags for a few
' shared frequencies, so the result depends on their state at call time. The table number is
' written twice: on its own into dst_Tble, and at the front of the returned string.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the two-digit table number, then two spaces and the formatted frequency, then two
    ''' spaces and a tag when one applies. dst_Tble and dst_Tag are ByRef outputs. dst_Tag is
    ''' assigned only on branches that carry a tag, so on all other paths it keeps whatever the
    ''' caller passed in. bw matters only for 154.57 and 154.6.
    ''' </summary>
    Function dot_star_tag(ByVal frequency As Single, ByVal bw As Byte, Optional ByRef dst_Tble As String = "", Optional ByRef dst_Tag As String = "") As String

        ' Built up as two spaces and the formatted frequency, then, on tagged branches, two more
        ' spaces and the tag text; the table number is put in front only at the end.
        Dim tagedFq As String = ""
        ' Stays 0 when no branch matches, so an unlisted frequency yields "00" in both outputs and
        ' adds no tag.
        Dim table As Integer = 0

        ' The two leading spaces separate the frequency text from the table number that is
        ' prepended after the chain.
        tagedFq = "  " & Types.FormatFreq(frequency)

        ' Each test is exact equality against a Single literal, so the input must equal the Single
        ' nearest to the listed value; a frequency that differs by even the smallest step falls
        ' through every branch. The first matching branch wins.
        If frequency = 151.625F Then       'red dot
            ' dst_Tag gets one leading space while the label gets two, so the same tag is padded
            ' differently in the two outputs.
            dst_Tag = " Red Dot"
            tagedFq = tagedFq & "  Red Dot"
            table = 3
        ElseIf frequency = 151.82F Then      'MURS
            dst_Tag = " MURS"
            tagedFq = tagedFq & "  MURS"
            table = 19
        ElseIf frequency = 151.88F Then      'MURS
            dst_Tag = " MURS"
            tagedFq = tagedFq & "  MURS"
            table = 20
        ElseIf frequency = 151.94F Then      'MURS
            dst_Tag = " MURS"
            tagedFq = tagedFq & "  MURS"
            table = 21
        ElseIf frequency = 151.955F Then    'purple dot
            dst_Tag = " Purple Dot"
            tagedFq = tagedFq & "  Purple Dot"
            table = 4
        ElseIf frequency = 154.57F Then
            If bw = 0 Then                'blue dot
                dst_Tag = " Blue Dot"
                tagedFq = tagedFq & "  Blue Dot"
                table = 2
            Else
                dst_Tag = " MURS"
                tagedFq = tagedFq & "  MURS"
                table = 23
            End If
        ElseIf frequency = 154.6F Then
            If bw = 0 Then                'green dot
                dst_Tag = " Green Dot"
                tagedFq = tagedFq & "  Green Dot"
                table = 1
            Else
                dst_Tag = " MURS"
                tagedFq = tagedFq & "  MURS"
                table = 22
            End If
        ElseIf frequency = 151.925F Then
            table = 5
        ElseIf frequency = 154.54F Then
            table = 6
        ElseIf frequency = 154.515F Then
            table = 7
        ElseIf frequency = 154.655F Then
            table = 8
        ElseIf frequency = 151.685F Then
            table = 9
        ElseIf frequency = 151.715F Then
            table = 10
        ElseIf frequency = 151.775F Then
            table = 11
        ElseIf frequency = 151.805F Then
            table = 12
        ElseIf frequency = 151.835F Then
            table = 13
        ElseIf frequency = 151.895F Then
            table = 14
        ElseIf frequency = 154.49F Then
            table = 15
        ElseIf frequency = 151.655F Then
            table = 16
        ElseIf frequency = 151.745F Then
            table = 17
        ElseIf frequency = 151.865F Then
            table = 18
        ElseIf frequency = 151.7F Then
            table = 24
        ElseIf frequency = 151.76F Then
            table = 25
        ElseIf frequency = 152.7F Then
            table = 26
        ElseIf frequency = 152.885F Then
            table = 27
        ElseIf frequency = 152.915F Then
            table = 28
        ElseIf frequency = 152.945F Then
            table = 29
        ElseIf frequency = 151.5125F Then
            table = 30
        ElseIf frequency = 154.5275F Then
            table = 31
        ElseIf frequency = 153.005F Then
            table = 32
        ElseIf frequency = 158.4F Then
            table = 33
        ElseIf frequency = 158.4075F Then
            table = 34
        ElseIf frequency = 151.055F Then
            If CAN = True Then
                table = 1
            Else
                table = 35
            End If
        ElseIf frequency = 151.115F Then
            ' Table numbers repeat across branches; for example 1 is used by 154.6 with bw = 0, by
            ' 154.1, by 458.6625 and by 462.5625, so a number alone does not identify a frequency.
            table = 2
        ElseIf frequency = 154.1F Then
            table = 1
        ElseIf frequency = 158.94F Then
            table = 2
        ElseIf frequency = 154.5475F Then
            table = 35
        ElseIf frequency = 152.9F Then
            table = 36
        ElseIf frequency = 458.6625F Then
            table = 1
        ElseIf frequency = 469.2625F Then
            If CAN = True Then
                table = 2
            Else
                table = 9
            End If
        ElseIf frequency = 462.575F Then      'CAN GMRS
            If CAN_GMRS = True Then
                dst_Tag = " Canada GMRS"
                tagedFq = tagedFq & "  Canada GMRS"
                table = 16
            Else
                dst_Tag = " White Dot"
                tagedFq = tagedFq & "  White Dot"
                table = 10
            End If
        ElseIf frequency = 462.625F Then      'CAN GMRS
            If CAN_GMRS = True Then
                dst_Tag = " Canada GMRS"
                tagedFq = tagedFq & "  Canada GMRS"
                table = 18
            Else
                dst_Tag = " Black Dot"
                tagedFq = tagedFq & "  Black Dot"
                table = 11
            End If
        ElseIf frequency = 462.675F Then      'CAN GMRS
            If CAN_GMRS = True Then
                dst_Tag = " Canada GMRS"
                tagedFq = tagedFq & "  Canada GMRS"
                table = 20
            Else
                dst_Tag = " Orange Dot"
                tagedFq = tagedFq & "  Orange Dot"
                table = 12
            End If
        ElseIf frequency = 464.325F Then
            table = 13
        ElseIf frequency = 464.825F Then
            table = 14
        ElseIf frequency = 469.5F Then
            table = 15
        ElseIf frequency = 469.55F Then
            table = 16
        ElseIf frequency = 463.2625F Then
            table = 17
        ElseIf frequency = 464.9125F Then
            table = 18
        ElseIf frequency = 464.6F Then
            table = 19
        ElseIf frequency = 464.7F Then
            table = 20
        ElseIf frequency = 462.725F Then
            If CAN_GMRS = True Then
                dst_Tag = " Canada GMRS"
                tagedFq = tagedFq & "  Canada GMRS"
                table = 22
            Else
                table = 21
            End If
        ElseIf frequency = 464.5F Then
            dst_Tag = " Brown Dot"
            tagedFq = tagedFq & "  Brown Dot"
            table = 22
        ElseIf frequency = 464.55F Then
            dst_Tag = " Yellow Dot"
            tagedFq = tagedFq & "  Yellow Dot"
            table = 23
        ElseIf frequency = 467.7625F Then
            dst_Tag = " J"
            tagedFq = tagedFq & "  J"
            table = 24
        ElseIf frequency = 467.8125F Then
            dst_Tag = " K"
            tagedFq = tagedFq & "  K"
            table = 25
        ElseIf frequency = 467.85F Then
            dst_Tag = " Silver Star"
            tagedFq = tagedFq & "  Silver Star"
            table = 26
        ElseIf frequency = 467.875F Then
            dst_Tag = " Gold Star"
            tagedFq = tagedFq & "  Gold Star"
            table = 27
        ElseIf frequency = 467.9F Then
            dst_Tag = " Red Star"
            tagedFq = tagedFq & "  Red Star"
            table = 28
        ElseIf frequency = 467.925F Then
            dst_Tag = " Blue Star"
            tagedFq = tagedFq & "  Blue Star"
            table = 29
        ElseIf frequency = 461.0375F Then
            table = 30
        ElseIf frequency = 461.0625F Then
            table = 31
        ElseIf frequency = 461.0875F Then
            table = 32
        ElseIf frequency = 461.1125F Then
            table = 33
        ElseIf frequency = 461.1375F Then
            table = 34
        ElseIf frequency = 461.1625F Then
            table = 35
        ElseIf frequency = 461.1875F Then
            table = 36
        ElseIf frequency = 461.2125F Then
            table = 37
        ElseIf frequency = 461.2375F Then
            table = 38
        ElseIf frequency = 461.2625F Then
            table = 39
        ElseIf frequency = 461.2875F Then
            table = 40
        ElseIf frequency = 461.3125F Then
            table = 41
        ElseIf frequency = 461.3375F Then
            table = 42
        ElseIf frequency = 461.3625F Then
            table = 43
        ElseIf frequency = 462.7625F Then
            table = 44
        ElseIf frequency = 462.7875F Then
            table = 45
        ElseIf frequency = 462.8125F Then
            table = 46
        ElseIf frequency = 462.8375F Then
            table = 47
        ElseIf frequency = 462.8625F Then
            table = 48
        ElseIf frequency = 462.8875F Then
            table = 49
        ElseIf frequency = 462.9125F Then
            table = 50
        ElseIf frequency = 464.4875F Then
            table = 51
        ElseIf frequency = 464.5125F Then
            table = 52
        ElseIf frequency = 464.5375F Then
            table = 53
        ElseIf frequency = 464.5625F Then
            table = 54
        ElseIf frequency = 466.0375F Then
            table = 55
        ElseIf frequency = 466.0625F Then
            table = 56
        ElseIf frequency = 466.0875F Then
            table = 57
        ElseIf frequency = 466.1125F Then
            table = 58
        ElseIf frequency = 466.1375F Then
            table = 59
        ElseIf frequency = 466.1625F Then
            table = 60
        ElseIf frequency = 466.1875F Then
            table = 61
        ElseIf frequency = 466.2125F Then
            table = 62
        ElseIf frequency = 466.2375F Then
            table = 63
        ElseIf frequency = 466.2625F Then
            table = 64
        ElseIf frequency = 466.2875F Then
            table = 65
        ElseIf frequency = 466.3125F Then
            table = 66
        ElseIf frequency = 466.3375F Then
            table = 67
        ElseIf frequency = 466.3625F Then
            table = 68
        ElseIf frequency = 467.7875F Then
            table = 69
        ElseIf frequency = 467.8375F Then
            table = 70
        ElseIf frequency = 467.8625F Then
            table = 71
        ElseIf frequency = 467.8875F Then
            table = 72
        ElseIf frequency = 467.9125F Then
            table = 73
        ElseIf frequency = 469.4875F Then
            table = 74
        ElseIf frequency = 469.5125F Then
            table = 75
        ElseIf frequency = 469.5375F Then
            table = 76
        ElseIf frequency = 469.5625F Then
            table = 77
        ElseIf frequency = 462.1875F Then
            table = 78
        ElseIf frequency = 462.4625F Then
            table = 79
        ElseIf frequency = 462.4875F Then
            table = 80
        ElseIf frequency = 462.5125F Then
            table = 81
        ElseIf frequency = 467.1875F Then
            table = 82
        ElseIf frequency = 467.4625F Then
            table = 83
        ElseIf frequency = 467.4875F Then
            table = 84
        ElseIf frequency = 467.5125F Then
            table = 85
        ElseIf frequency = 451.1875F Then
            table = 86
        ElseIf frequency = 451.2375F Then
            table = 87
        ElseIf frequency = 451.2875F Then
            table = 88
        ElseIf frequency = 451.3375F Then
            table = 89
        ElseIf frequency = 451.4375F Then
            table = 90
        ElseIf frequency = 451.5375F Then
            table = 91
        ElseIf frequency = 451.6375F Then
            table = 92
        ElseIf frequency = 452.3125F Then
            table = 93
        ElseIf frequency = 452.5375F Then
            table = 94
        ElseIf frequency = 452.4125F Then
            table = 95
        ElseIf frequency = 452.5125F Then
            table = 96
        ElseIf frequency = 452.7625F Then
            table = 97
        ElseIf frequency = 452.8625F Then
            table = 98
        ElseIf frequency = 456.1875F Then
            table = 99
        ElseIf frequency = 456.2375F Then
            table = 100
        ElseIf frequency = 456.2875F Then
            table = 101
        ElseIf frequency = 468.2125F Then
            table = 102
        ElseIf frequency = 468.2625F Then
            table = 103
        ElseIf frequency = 468.3125F Then
            table = 104
        ElseIf frequency = 468.3625F Then
            table = 105
        ElseIf frequency = 468.4125F Then
            table = 106
        ElseIf frequency = 468.4625F Then
            table = 107
        ElseIf frequency = 468.5125F Then
            table = 108
        ElseIf frequency = 468.5625F Then
            table = 109
        ElseIf frequency = 468.6125F Then
            table = 110
        ElseIf frequency = 468.6625F Then
            table = 111
        ElseIf frequency = 456.3375F Then
            table = 112
        ElseIf frequency = 456.4375F Then
            table = 113
        ElseIf frequency = 456.5375F Then
            table = 114
        ElseIf frequency = 456.6375F Then
            table = 115
        ElseIf frequency = 457.3125F Then
            table = 116
        ElseIf frequency = 457.4125F Then
            table = 117
        ElseIf frequency = 457.5125F Then
            table = 118
        ElseIf frequency = 457.7625F Then
            table = 119
        ElseIf frequency = 457.8625F Then
            table = 120
        ElseIf frequency = 461.3175F Then
            table = 121
        ElseIf frequency = 464.8375F Then
            table = 122
        ElseIf frequency = 462.5625F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 1
        ElseIf frequency = 462.5875F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 2
        ElseIf frequency = 462.6125F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 3
        ElseIf frequency = 462.6375F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 4
        ElseIf frequency = 462.6625F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 5
        ElseIf frequency = 462.6875F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 6
        ElseIf frequency = 462.7125F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 7
        ElseIf frequency = 462.55F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 15
        ElseIf frequency = 462.6F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 17
        ElseIf frequency = 462.65F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 19
        ElseIf frequency = 462.7F Then
            dst_Tag = " Canada GMRS"
            tagedFq = tagedFq & "  Canada GMRS"
            table = 21

        End If


        ' Format with "00" pads 0 to 9 with a leading zero, so for example 5 becomes "05";
        ' dst_Tble receives only this number text.
        dst_Tble = Format(table, "00")
        ' Assigning to the function name sets the return value. Example: 462.6 returns "17", two
        ' spaces, the formatted frequency, then "  Canada GMRS", while dst_Tble is "17" and
        ' dst_Tag is " Canada GMRS".
        dot_star_tag = Format(table, "00") & tagedFq

    End Function

End Class
