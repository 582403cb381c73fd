' Keeps a color list in ListView2 and turns System.Drawing.Color values into text. A menu handler
' empties the list, and whether it asks first depends on a settings value. A timer handler refits
' the four list columns to the control's width on every tick. The helpers read only their argument
' and keep no state, so they can be called in any order. They give a color as RGB channel strings,
' as framework hue/saturation/brightness strings, as a hue/saturation/value triple scaled to
' degrees and percent, or as a name found by exact RGB match.
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    Private Sub DeleteAllColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllColorsToolStripMenuItem.Click
        ' The confirmation dialog appears unless SettingsFile.set015 is exactly the string "1". With
        ' "1" the list is cleared at once; any other value, including an empty one, asks first.
        If SettingsFile.set015 <> "1" Then
            ' Answering No leaves the method before any item is removed. Only Yes reaches the
            ' clear below.
            If MessageBox.Show("Clear the color list?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ListView2.Items.Clear()
        Else
            ' When no confirmation is needed, the same full clear runs, so both paths leave
            ' ListView2 empty.
            ListView2.Items.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Widths are set again on every tick rather than once, so the last column keeps following the
    ''' list's current width after the form is resized.
    ''' </summary>
    Private Sub LVT2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVT2.Tick

        Me.ListView2.Columns(0).Width = 60
        Me.ListView2.Columns(1).Width = 60
        Me.ListView2.Columns(2).Width = 90
        ' The last column takes whatever the three fixed columns (60 + 60 + 90 = 210) and a
        ' 4-pixel margin leave. For example, a 500-pixel-wide list gives it 500 - 214 = 286.
        Me.ListView2.Columns(3).Width = Me.ListView2.Width - 4 - 60 - 60 - 90

    End Sub
    ''' <summary>
    ''' Each channel is a byte, so the RGB helpers return a decimal string from "0" to "255". For
    ''' example, Color.Orange (255,165,0) gives "255", "165" and "0".
    ''' </summary>
    Private Function GetRGBr(ByVal myColor As Color) As String
        Return myColor.R.ToString
    End Function
    Private Function GetRGBg(ByVal myColor As Color) As String
        Return myColor.G.ToString
    End Function
    Private Function GetRGBb(ByVal myColor As Color) As String
        Return myColor.B.ToString
    End Function
    ''' <summary>
    ''' Color.GetHue returns degrees from 0 up to 360. ToString follows the current culture, so the
    ''' decimal separator may be a comma.
    ''' </summary>
    Private Function GetHSBh(ByVal myColor As Color) As String
        Return myColor.GetHue.ToString
    End Function
    ''' <summary>
    ''' GetSaturation and GetBrightness give fractions from 0 to 1, not the 0–100 percentages of
    ''' xGetHSV. GetBrightness is the HSL lightness (max + min) / 2, so pure red (255,0,0) gives 0.5
    ''' here but a value of 100 from xGetHSV.
    ''' </summary>
    Private Function GetHSBs(ByVal myColor As Color) As String
        Return myColor.GetSaturation.ToString
    End Function
    Private Function GetHSBb(ByVal myColor As Color) As String
        Return myColor.GetBrightness.ToString
    End Function
    ''' <summary>
    ''' Returns {hue in degrees 0–360, saturation 0–100, value 0–100}, built from the largest and
    ''' smallest channel. The integers are divided with "/", which yields Double, so results keep
    ''' their fraction.
    ''' </summary>
    Private Function xGetHSV(ByVal myColor As System.Drawing.Color) As Double()
        Dim xRed As Integer = myColor.R
        Dim xGreen As Integer = myColor.G
        Dim xBlue As Integer = myColor.B
        Dim xRGB As New List(Of Integer)
        xRGB.Add(xRed)
        xRGB.Add(xGreen)
        xRGB.Add(xBlue)
        Dim xXMax As Integer = xRGB.Max
        Dim xXMin As Integer = xRGB.Min
        Dim xHue As Double
        xHue = 0
        ' The branch is picked by which channel holds the maximum. On a tie red is tested first,
        ' then green, so (255,255,0) is handled by the red formula: 60 * (255 - 0) / 255 = 60.
        If xXMax = xRed Then
            ' Worked example: (255,128,0) has max 255 and min 0, so hue = 60 * 128 / 255 ≈ 30.12.
            ' For (255,0,128) the formula gives about -30.12, which the next step wraps.
            xHue = (60 * (xGreen - xBlue) / (xXMax - xXMin))
        ElseIf xXMax = xGreen Then
            xHue = (60 * (xBlue - xRed) / (xXMax - xXMin)) + 120
        ElseIf xXMax = xBlue Then
            xHue = (60 * (xRed - xGreen) / (xXMax - xXMin)) + 240
        End If
        ' Negative hues from the red branch are moved into range by adding 360, so -30.12 becomes
        ' 329.88. Hues of 0 or more stay as they are.
        If xHue < 0 Then
            xHue = xHue + 360
        ElseIf xHue >= 0 Then
            xHue = xHue
        Else
            ' This branch is reached only when both tests above are false, which happens for NaN.
            ' A gray such as (128,128,128) has max = min, so 0 / 0 becomes NaN as a Double and
            ' ends here as hue 0.
            xHue = 0
        End If
        Dim xSaturation As Double
        ' Saturation is the spread between max and min as a percentage of max. For (255,128,0) it
        ' is 255 * 100 / 255 = 100, and any gray with max > 0 gives 0.
        xSaturation = (xXMax - xXMin) * 100 / xXMax
        ' For black, (0 - 0) * 100 / 0 is NaN. The >= 0 test fails, so the Else branch sets
        ' saturation to 0.
        If xSaturation >= 0 Then
            xSaturation = xSaturation
        Else
            xSaturation = 0
        End If
        Dim xBrightness As Double
        ' Value is the largest channel as a percentage of 255. For example, max 128 gives 128 *
        ' 100 / 255 ≈ 50.2. The divisor is constant, so this is never NaN, and the fallback below
        ' never applies in practice.
        xBrightness = xXMax * 100 / (255)
        If xBrightness >= 0 Then
            xBrightness = xBrightness
        Else
            xBrightness = 0
        End If
        Return {xHue, xSaturation, xBrightness}
    End Function
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If ListView2.SelectedItems.Count >= 1 Then
        End If
    End Sub
    ''' <summary>
    ''' Returns a name only when R, G and B match a table entry exactly. Alpha is not compared, and
    ''' a near miss such as (254,0,0) falls through every test. Unmatched colors give the empty
    ''' string the variable starts with, so callers must treat "" as "no name".
    ''' </summary>
    Public Function cName(ByVal c As Color) As String
        Dim colorname As String = ""

        ' Tests run from top to bottom and the first full match wins, so an RGB triple listed
        ' twice always gets the earlier name. Neutral grays from black to WhiteSmoke come first,
        ' followed by the chromatic entries.
        If c.R = 0 And c.G = 0 And c.B = 0 Then
            colorname = "Black"
        ElseIf c.R = 255 And c.G = 255 And c.B = 255 Then
            colorname = "White"
        ElseIf c.R = 105 And c.G = 105 And c.B = 105 Then
            colorname = "DimGray"
        ElseIf c.R = 128 And c.G = 128 And c.B = 128 Then
            colorname = "Gray"
        ElseIf c.R = 169 And c.G = 169 And c.B = 169 Then
            colorname = "DarkGray"
        ElseIf c.R = 192 And c.G = 192 And c.B = 192 Then
            colorname = "Silver"
        ElseIf c.R = 211 And c.G = 211 And c.B = 211 Then
            colorname = "LightGray"
        ElseIf c.R = 220 And c.G = 220 And c.B = 220 Then
            colorname = "Gainsboro"
        ElseIf c.R = 245 And c.G = 245 And c.B = 245 Then
            colorname = "WhiteSmoke"

        ElseIf c.R = 128 And c.G = 0 And c.B = 0 Then
            colorname = "Maroon"
        ElseIf c.R = 139 And c.G = 0 And c.B = 0 Then
            colorname = "DarkRed"
        ElseIf c.R = 255 And c.G = 0 And c.B = 0 Then
            colorname = "Red"
        ElseIf c.R = 165 And c.G = 42 And c.B = 42 Then
            colorname = "Brown"
        ElseIf c.R = 178 And c.G = 34 And c.B = 34 Then
            colorname = "Firebrick"
        ElseIf c.R = 205 And c.G = 92 And c.B = 92 Then
            colorname = "IndianRed"
        ElseIf c.R = 255 And c.G = 250 And c.B = 250 Then
            colorname = "Snow"
        ElseIf c.R = 240 And c.G = 128 And c.B = 128 Then
            colorname = "LightCoral"
        ElseIf c.R = 188 And c.G = 143 And c.B = 143 Then
            colorname = "RosyBrown"
        ElseIf c.R = 255 And c.G = 228 And c.B = 225 Then
            colorname = "MistyRose"
        ElseIf c.R = 250 And c.G = 128 And c.B = 114 Then
            colorname = "Salmon"
        ElseIf c.R = 255 And c.G = 99 And c.B = 71 Then
            colorname = "Tomato"
        ElseIf c.R = 233 And c.G = 150 And c.B = 122 Then
            colorname = "DarkSalmon"
        ElseIf c.R = 255 And c.G = 127 And c.B = 80 Then
            colorname = "Coral"
        ElseIf c.R = 255 And c.G = 69 And c.B = 0 Then
            colorname = "OrangeRed"
        ElseIf c.R = 255 And c.G = 160 And c.B = 122 Then
            colorname = "LightSalmon"
        ElseIf c.R = 160 And c.G = 82 And c.B = 45 Then
            colorname = "Sienna"
        ElseIf c.R = 255 And c.G = 245 And c.B = 238 Then
            colorname = "SeaShell"
        ElseIf c.R = 210 And c.G = 105 And c.B = 30 Then
            colorname = "Chocolate"
        ElseIf c.R = 139 And c.G = 69 And c.B = 19 Then
            colorname = "SaddleBrown"
        ElseIf c.R = 244 And c.G = 164 And c.B = 96 Then
            colorname = "SandyBrown"
        ElseIf c.R = 255 And c.G = 218 And c.B = 185 Then
            colorname = "PeachPuff"
        ElseIf c.R = 205 And c.G = 133 And c.B = 63 Then
            colorname = "Peru"
        ElseIf c.R = 250 And c.G = 240 And c.B = 230 Then
            colorname = "Linen"
        ElseIf c.R = 255 And c.G = 228 And c.B = 196 Then
            colorname = "Bisque"
        ElseIf c.R = 255 And c.G = 140 And c.B = 0 Then
            colorname = "DarkOrange"
        ElseIf c.R = 222 And c.G = 184 And c.B = 135 Then
            colorname = "BurlyWood"
        ElseIf c.R = 210 And c.G = 180 And c.B = 140 Then
            colorname = "Tan"
        ElseIf c.R = 250 And c.G = 235 And c.B = 215 Then
            colorname = "AntiqueWhite"
        ElseIf c.R = 255 And c.G = 222 And c.B = 173 Then
            colorname = "NavajoWhite"
        ElseIf c.R = 255 And c.G = 235 And c.B = 205 Then
            colorname = "BlanchedAlmond"
        ElseIf c.R = 255 And c.G = 239 And c.B = 213 Then
            colorname = "PapayaWhip"
        ElseIf c.R = 255 And c.G = 228 And c.B = 181 Then
            colorname = "Moccasin"
        ElseIf c.R = 255 And c.G = 165 And c.B = 0 Then
            colorname = "Orange"
        ElseIf c.R = 245 And c.G = 222 And c.B = 179 Then
            colorname = "Wheat"
        ElseIf c.R = 253 And c.G = 245 And c.B = 230 Then
            colorname = "OldLace"
        ElseIf c.R = 255 And c.G = 250 And c.B = 240 Then
            colorname = "FloralWhite"
        ElseIf c.R = 184 And c.G = 134 And c.B = 11 Then
            colorname = "DarkGoldenrod"
        ElseIf c.R = 218 And c.G = 165 And c.B = 32 Then
            colorname = "Goldenrod"
        ElseIf c.R = 255 And c.G = 248 And c.B = 220 Then
            colorname = "Cornsilk"
        ElseIf c.R = 255 And c.G = 215 And c.B = 0 Then
            colorname = "Gold"
        ElseIf c.R = 240 And c.G = 230 And c.B = 140 Then
            colorname = "Khaki"
        ElseIf c.R = 255 And c.G = 250 And c.B = 205 Then
            colorname = "LemonChiffon"
        ElseIf c.R = 238 And c.G = 232 And c.B = 170 Then
            colorname = "PaleGoldenrod"
        ElseIf c.R = 189 And c.G = 183 And c.B = 107 Then
            colorname = "DarkKhaki"
        ElseIf c.R = 245 And c.G = 245 And c.B = 220 Then
            colorname = "Beige"
        ElseIf c.R = 250 And c.G = 250 And c.B = 210 Then
            colorname = "LightGoldenrodYellow"
        ElseIf c.R = 128 And c.G = 128 And c.B = 0 Then
            colorname = "Olive"
        ElseIf c.R = 255 And c.G = 255 And c.B = 0 Then
            colorname = "Yellow"
        ElseIf c.R = 255 And c.G = 255 And c.B = 224 Then
            colorname = "LightYellow"
        ElseIf c.R = 255 And c.G = 255 And c.B = 240 Then
            colorname = "Ivory"
        ElseIf c.R = 107 And c.G = 142 And c.B = 35 Then
            colorname = "OliveDrab"
        ElseIf c.R = 154 And c.G = 205 And c.B = 50 Then
            colorname = "YellowGreen"
        ElseIf c.R = 85 And c.G = 107 And c.B = 47 Then
            colorname = "DarkOliveGreen"
        ElseIf c.R = 173 And c.G = 255 And c.B = 47 Then
            colorname = "GreenYellow"
        ElseIf c.R = 127 And c.G = 255 And c.B = 0 Then
            colorname = "Chartreuse"
        ElseIf c.R = 124 And c.G = 252 And c.B = 0 Then
            colorname = "LawnGreen"
        ElseIf c.R = 143 And c.G = 188 And c.B = 143 Then
            colorname = "DarkSeaGreen"
        ElseIf c.R = 144 And c.G = 238 And c.B = 144 Then
            colorname = "LightGreen"
        ElseIf c.R = 34 And c.G = 139 And c.B = 34 Then
            colorname = "ForestGreen"
        ElseIf c.R = 50 And c.G = 205 And c.B = 50 Then
            colorname = "LimeGreen"
        ElseIf c.R = 152 And c.G = 251 And c.B = 152 Then
            colorname = "PaleGreen"
        ElseIf c.R = 0 And c.G = 100 And c.B = 0 Then
            colorname = "DarkGreen"
        ElseIf c.R = 0 And c.G = 128 And c.B = 0 Then
            colorname = "Green"
        ElseIf c.R = 0 And c.G = 255 And c.B = 0 Then
            colorname = "Lime"
        ElseIf c.R = 240 And c.G = 255 And c.B = 240 Then
            colorname = "Honeydew"
        ElseIf c.R = 46 And c.G = 139 And c.B = 87 Then
            colorname = "SeaGreen"
        ElseIf c.R = 60 And c.G = 179 And c.B = 113 Then
            colorname = "MediumSeaGreen"
        ElseIf c.R = 0 And c.G = 255 And c.B = 127 Then
            colorname = "SpringGreen"
        ElseIf c.R = 245 And c.G = 255 And c.B = 250 Then
            colorname = "MintCream"
        ElseIf c.R = 0 And c.G = 250 And c.B = 154 Then
            colorname = "MediumSpringGreen"
        ElseIf c.R = 102 And c.G = 205 And c.B = 170 Then
            colorname = "MediumAquamarine"
        ElseIf c.R = 127 And c.G = 255 And c.B = 212 Then
            colorname = "Aquamarine"
        ElseIf c.R = 64 And c.G = 224 And c.B = 208 Then
            colorname = "Turquoise"
        ElseIf c.R = 32 And c.G = 178 And c.B = 170 Then
            colorname = "LightSeaGreen"
        ElseIf c.R = 72 And c.G = 209 And c.B = 204 Then
            colorname = "MediumTurquoise"
        ElseIf c.R = 47 And c.G = 79 And c.B = 79 Then
            colorname = "DarkSlateGray"
        ElseIf c.R = 175 And c.G = 238 And c.B = 238 Then
            colorname = "PaleTurquoise"
        ElseIf c.R = 0 And c.G = 128 And c.B = 128 Then
            colorname = "Teal"
        ElseIf c.R = 0 And c.G = 139 And c.B = 139 Then
            colorname = "DarkCyan"
        ElseIf c.R = 0 And c.G = 255 And c.B = 255 Then
            colorname = "Cyan"
        ElseIf c.R = 175 And c.G = 223 And c.B = 228 Then
            colorname = "Aqua"
        ElseIf c.R = 224 And c.G = 255 And c.B = 255 Then
            colorname = "LightCyan"
        ElseIf c.R = 240 And c.G = 255 And c.B = 255 Then
            colorname = "Azure"
        ElseIf c.R = 0 And c.G = 206 And c.B = 209 Then
            colorname = "DarkTurquoise"
        ElseIf c.R = 95 And c.G = 158 And c.B = 160 Then
            colorname = "CadetBlue"
        ElseIf c.R = 176 And c.G = 224 And c.B = 230 Then
            colorname = "PowderBlue"
        ElseIf c.R = 173 And c.G = 216 And c.B = 230 Then
            colorname = "LightBlue"
        ElseIf c.R = 0 And c.G = 191 And c.B = 255 Then
            colorname = "DeepSkyBlue"
        ElseIf c.R = 135 And c.G = 206 And c.B = 235 Then
            colorname = "SkyBlue"
        ElseIf c.R = 135 And c.G = 206 And c.B = 250 Then
            colorname = "LightSkyBlue"
        ElseIf c.R = 70 And c.G = 130 And c.B = 180 Then
            colorname = "SteelBlue"
        ElseIf c.R = 240 And c.G = 248 And c.B = 255 Then
            colorname = "AliceBlue"
        ElseIf c.R = 30 And c.G = 144 And c.B = 255 Then
            colorname = "DodgerBlue"
        ElseIf c.R = 112 And c.G = 128 And c.B = 144 Then
            colorname = "SlateGray"
        ElseIf c.R = 119 And c.G = 136 And c.B = 153 Then
            colorname = "LightSlateGray"
        ElseIf c.R = 176 And c.G = 196 And c.B = 222 Then
            colorname = "LightSteelBlue"
        ElseIf c.R = 100 And c.G = 149 And c.B = 237 Then
            colorname = "CornflowerBlue"
        ElseIf c.R = 65 And c.G = 105 And c.B = 225 Then
            colorname = "RoyalBlue"
        ElseIf c.R = 25 And c.G = 25 And c.B = 112 Then
            colorname = "MidnightBlue"
        ElseIf c.R = 230 And c.G = 230 And c.B = 250 Then
            colorname = "Lavender"
        ElseIf c.R = 0 And c.G = 0 And c.B = 128 Then
            colorname = "Navy"
        ElseIf c.R = 0 And c.G = 0 And c.B = 139 Then
            colorname = "DarkBlue"
        ElseIf c.R = 0 And c.G = 0 And c.B = 205 Then
            colorname = "MediumBlue"
        ElseIf c.R = 0 And c.G = 0 And c.B = 255 Then
            colorname = "Blue"
        ElseIf c.R = 248 And c.G = 248 And c.B = 255 Then
            colorname = "GhostWhite"
        ElseIf c.R = 106 And c.G = 90 And c.B = 205 Then
            colorname = "SlateBlue"
        ElseIf c.R = 72 And c.G = 61 And c.B = 139 Then
            colorname = "DarkSlateBlue"
        ElseIf c.R = 123 And c.G = 104 And c.B = 238 Then
            colorname = "MediumSlateBlue"
        ElseIf c.R = 147 And c.G = 112 And c.B = 219 Then
            colorname = "MediumPurple"
        ElseIf c.R = 138 And c.G = 43 And c.B = 226 Then
            colorname = "BlueViolet"
        ElseIf c.R = 75 And c.G = 0 And c.B = 130 Then
            colorname = "Indigo"
        ElseIf c.R = 153 And c.G = 50 And c.B = 204 Then
            colorname = "DarkOrchid"
        ElseIf c.R = 148 And c.G = 0 And c.B = 211 Then
            colorname = "DarkViolet"
        ElseIf c.R = 186 And c.G = 85 And c.B = 211 Then
            colorname = "MediumOrchid"
        ElseIf c.R = 216 And c.G = 191 And c.B = 216 Then
            colorname = "Thistle"
        ElseIf c.R = 221 And c.G = 160 And c.B = 221 Then
            colorname = "Plum"
        ElseIf c.R = 238 And c.G = 130 And c.B = 238 Then
            colorname = "Violet"
        ElseIf c.R = 128 And c.G = 0 And c.B = 128 Then
            colorname = "Purple"
        ElseIf c.R = 139 And c.G = 0 And c.B = 139 Then
            colorname = "Darkmagenta"
        ElseIf c.R = 255 And c.G = 0 And c.B = 255 Then
            colorname = "Fuchsia"
        ElseIf c.R = 255 And c.G = 0 And c.B = 255 Then
            colorname = "Magenta"
        ElseIf c.R = 218 And c.G = 112 And c.B = 214 Then
            colorname = "Orchid"
        ElseIf c.R = 199 And c.G = 21 And c.B = 133 Then
            colorname = "MediumVioletRed"
        ElseIf c.R = 255 And c.G = 20 And c.B = 147 Then
            colorname = "DeepPink"
        ElseIf c.R = 255 And c.G = 105 And c.B = 180 Then
            colorname = "HotPink"
        ElseIf c.R = 255 And c.G = 240 And c.B = 245 Then
            colorname = "LavenderBlush"
        ElseIf c.R = 219 And c.G = 112 And c.B = 147 Then
            colorname = "PaleVioletRed"
        ElseIf c.R = 220 And c.G = 20 And c.B = 60 Then
            colorname = "Crimson"
        ElseIf c.R = 255 And c.G = 192 And c.B = 203 Then
            colorname = "Pink"
        ElseIf c.R = 255 And c.G = 182 And c.B = 193 Then
            colorname = "LightPink"
        End If
        ' The name is returned exactly as written in the table, including its capitalization, and
        ' no other formatting is applied.
        Return colorname
    End Function
End Class
