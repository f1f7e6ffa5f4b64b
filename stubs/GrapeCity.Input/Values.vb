' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: the small value
' classes that the designers create (formats, shortcut lists, drop-down and spin settings, items).

Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace GrapeCity.Win.Input

    ''' <summary>Keys ("Enter", "Shift+Enter", "Ctrl+Add") and the action each one performs.</summary>
    Public Class ShortcutCollection
        ''' <summary>
        ''' Holds the value classes the controls read. NumberFormat builds its text from a prefix, a
        ''' pattern body and a suffix, and its TryParse strips those same texts, the commas and one
        ''' leading minus, refusing a number that rounding to the pattern's decimal places would
        ''' change. DateFormat hands formatting and parsing to JapaneseDate, which takes the first
        ''' era in its newest-first table whose start the date reaches, so 1989-01-08 is year 1 of
        ''' its era. MaskFormat.Fit and Strip share one walk over the pattern, differing only in
        ''' whether literals are written out. List items count as equal when type name, shown text
        ''' and value text match.
        ''' </summary>
        Private ReadOnly m_map As New Dictionary(Of Keys, KeyActions)

        Public Sub New()
        End Sub

        Public Sub New(ByVal keyNames As String(), ByVal actions As KeyActions())
            AddRange(keyNames, actions)
        End Sub

        Public Sub AddRange(ByVal keyNames As String(), ByVal actions As KeyActions())
            If keyNames Is Nothing OrElse actions Is Nothing Then Return
            For i As Integer = 0 To Math.Min(keyNames.Length, actions.Length) - 1
                m_map(ParseKeys(keyNames(i))) = actions(i)
            Next
        End Sub

        Public Sub Add(ByVal key As Keys, ByVal action As KeyActions)
            m_map(key) = action
        End Sub

        Public Sub Remove(ByVal key As Keys)
            m_map.Remove(key)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_map.Count
            End Get
        End Property

        Public Function Contains(ByVal key As Keys) As Boolean
            Return m_map.ContainsKey(key)
        End Function

        ''' <summary>The action bound to a key; None when the key has none.</summary>
        Public Function GetAction(ByVal key As Keys) As KeyActions
            Dim a As KeyActions
            If m_map.TryGetValue(key, a) Then Return a
            Return KeyActions.None
        End Function

        ''' <summary>"Ctrl+Shift+Add" to Keys.</summary>
        Public Shared Function ParseKeys(ByVal text As String) As Keys
            Dim result As Keys = Keys.None
            For Each part As String In text.Split("+"c)
                Dim p As String = part.Trim()
                If p.Length = 0 Then
                    result = result Or Keys.Oemplus
                    Continue For
                End If
                Select Case p.ToUpperInvariant()
                    Case "CTRL", "CONTROL" : result = result Or Keys.Control
                    Case "SHIFT" : result = result Or Keys.Shift
                    Case "ALT" : result = result Or Keys.Alt
                    Case Else : result = result Or CType([Enum].Parse(GetType(Keys), p, True), Keys)
                End Select
            Next
            Return result
        End Function
    End Class

    Public Class DropDown
        Public Sub New()
        End Sub
        Public Sub New(ByVal position As ButtonPosition, ByVal autoDropDown As Boolean, ByVal visible As Visibility, ByVal flatStyle As FlatStyle)
            Me.Position = position
            Me.AutoDropDown = autoDropDown
            Me.Visible = visible
            Me.FlatStyle = flatStyle
        End Sub
        Public Property Position As ButtonPosition
        Public Property AutoDropDown As Boolean
        Public Property Visible As Visibility
        Public Property FlatStyle As FlatStyle
    End Class

    Public Class Spin
        Public Sub New()
            Increment = 1
        End Sub
        ''' <summary>first: 0 or one of Tab/SpinOrder/SpinButtonsDisplayStyle (all Integer-valued).</summary>
        Public Sub New(ByVal first As Integer, ByVal increment As Integer, ByVal allowSpin As Boolean, ByVal spinOnKeys As Boolean,
                       ByVal position As ButtonPosition, ByVal wrap As Boolean, ByVal visible As Visibility, ByVal flatStyle As FlatStyle)
            Me.Increment = increment
            Me.AllowSpin = allowSpin
            Me.SpinOnKeys = spinOnKeys
            Me.Position = position
            Me.Wrap = wrap
            Me.Visible = visible
            Me.FlatStyle = flatStyle
        End Sub
        Public Property Increment As Integer
        Public Property AllowSpin As Boolean
        Public Property SpinOnKeys As Boolean
        Public Property Position As ButtonPosition
        Public Property Wrap As Boolean
        Public Property Visible As Visibility
        Public Property FlatStyle As FlatStyle
    End Class

    ''' <summary>A number pattern ("##,###,##0", "#0.000") with the sign texts and the texts shown for
    ''' zero and for no value.</summary>
    Public Class NumberFormat
        Public Sub New()
            Me.New("", "", "", "-", "", "", "")
        End Sub
        Public Sub New(ByVal digit As String, ByVal positivePrefix As String, ByVal positiveSuffix As String,
                       ByVal negativePrefix As String, ByVal negativeSuffix As String, ByVal zero As String, ByVal null As String)
            Me.Digit = If(digit, "")
            Me.PositivePrefix = If(positivePrefix, "")
            Me.PositiveSuffix = If(positiveSuffix, "")
            Me.NegativePrefix = If(negativePrefix, "")
            Me.NegativeSuffix = If(negativeSuffix, "")
            Me.Zero = If(zero, "")
            Me.Null = If(null, "")
        End Sub
        Public Property Digit As String
        Public Property PositivePrefix As String
        Public Property PositiveSuffix As String
        Public Property NegativePrefix As String
        Public Property NegativeSuffix As String
        Public Property Zero As String
        Public Property Null As String

        ''' <summary>Number of decimal places the pattern allows.</summary>
        Public ReadOnly Property DecimalPlaces As Integer
            Get
                Dim i As Integer = Digit.IndexOf("."c)
                If i < 0 Then Return 0
                Return Digit.Length - i - 1
            End Get
        End Property

        Public Function Format(ByVal value As Decimal?) As String
            If Not value.HasValue Then Return Null
            Dim v As Decimal = value.Value
            If v = 0D AndAlso Zero.Length > 0 Then Return Zero
            Dim pattern As String = If(Digit.Length = 0, "0.##########", Digit)
            Dim body As String = Math.Abs(v).ToString(pattern, CultureInfo.InvariantCulture)
            If v < 0D Then Return NegativePrefix & body & NegativeSuffix
            Return PositivePrefix & body & PositiveSuffix
        End Function

        ''' <summary>Reads a typed or formatted number; Nothing for an empty text, False for a bad one.</summary>
        Public Function TryParse(ByVal text As String, ByRef value As Decimal?) As Boolean
            Dim t As String = If(text, "").Trim()
            If t.Length = 0 OrElse (Null.Length > 0 AndAlso t = Null) Then
                value = Nothing
                Return True
            End If
            If Zero.Length > 0 AndAlso t = Zero Then
                value = 0D
                Return True
            End If
            Dim negative As Boolean = False
            If NegativePrefix.Length > 0 AndAlso t.StartsWith(NegativePrefix) Then
                negative = True
                t = t.Substring(NegativePrefix.Length)
            ElseIf PositivePrefix.Length > 0 AndAlso t.StartsWith(PositivePrefix) Then
                t = t.Substring(PositivePrefix.Length)
            End If
            If NegativeSuffix.Length > 0 AndAlso t.EndsWith(NegativeSuffix) Then
                negative = True
                t = t.Substring(0, t.Length - NegativeSuffix.Length)
            ElseIf PositiveSuffix.Length > 0 AndAlso t.EndsWith(PositiveSuffix) Then
                t = t.Substring(0, t.Length - PositiveSuffix.Length)
            End If
            If t.StartsWith("-") Then
                negative = Not negative
                t = t.Substring(1)
            End If
            t = t.Replace(",", "").Trim()
            If t.Length = 0 Then
                value = Nothing
                Return True
            End If
            Dim d As Decimal
            If Not Decimal.TryParse(t, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, d) Then Return False
            If Decimal.Round(d, DecimalPlaces) <> d Then Return False
            value = If(negative, -d, d)
            Return True
        End Function
    End Class

    ''' <summary>The format shown while the control has no focus.</summary>
    Public Class NumberDisplayFormat
        Inherits NumberFormat
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal digit As String, ByVal positivePrefix As String, ByVal positiveSuffix As String,
                       ByVal negativePrefix As String, ByVal negativeSuffix As String, ByVal zero As String, ByVal null As String)
            MyBase.New(digit, positivePrefix, positiveSuffix, negativePrefix, negativeSuffix, zero, null)
        End Sub
    End Class

    ''' <summary>A date pattern: g = era letter (R), gg = era initial (令), ggg = era name (令和),
    ''' e/ee = year of the era, yyyy, M/MM, d/dd; anything else is literal.</summary>
    Public Class DateFormat
        Public Sub New()
            Me.New("yyyy/MM/dd", "", "")
        End Sub
        Public Sub New(ByVal pattern As String, ByVal emptyText As String, ByVal nullText As String)
            Me.Pattern = If(pattern, "")
            Me.EmptyText = If(emptyText, "")
            Me.NullText = If(nullText, "")
        End Sub
        Public Property Pattern As String
        Public Property EmptyText As String
        Public Property NullText As String

        Public Function Format(ByVal value As Date?) As String
            If Not value.HasValue Then Return NullText
            Return JapaneseDate.Format(value.Value, Pattern)
        End Function

        Public Function TryParse(ByVal text As String, ByRef value As Date?) As Boolean
            If String.IsNullOrWhiteSpace(text) OrElse text = NullText Then
                value = Nothing
                Return True
            End If
            Dim d As Date
            If JapaneseDate.TryParse(text, Pattern, d) Then
                value = d
                Return True
            End If
            Return False
        End Function
    End Class

    Public Class DateDisplayFormat
        Inherits DateFormat
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal pattern As String, ByVal emptyText As String, ByVal nullText As String)
            MyBase.New(pattern, emptyText, nullText)
        End Sub
    End Class

    ''' <summary>Japanese era dates for the date formats.</summary>
    Friend Module JapaneseDate
        Private ReadOnly Eras As (Start As Date, Letter As String, Initial As String, Name As String)() = {
            (New Date(2019, 5, 1), "R", "令", "令和"),
            (New Date(1989, 1, 8), "H", "平", "平成"),
            (New Date(1926, 12, 25), "S", "昭", "昭和"),
            (New Date(1912, 7, 30), "T", "大", "大正"),
            (New Date(1868, 9, 8), "M", "明", "明治")}

        Private Function EraOf(ByVal d As Date) As Integer
            For i As Integer = 0 To Eras.Length - 1
                If d >= Eras(i).Start Then Return i
            Next
            Return Eras.Length - 1
        End Function

        Private ReadOnly TokenRx As New Regex("ggg|gg|g|ee|e|yyyy|yy|MM|M|dd|d|HH|H|mm|ss|\\.|.")

        Public Function Format(ByVal d As Date, ByVal pattern As String) As String
            Dim era As Integer = EraOf(d)
            Dim eraYear As Integer = d.Year - Eras(era).Start.Year + 1
            Dim sb As New System.Text.StringBuilder()
            For Each m As Match In TokenRx.Matches(pattern)
                Select Case m.Value
                    Case "ggg" : sb.Append(Eras(era).Name)
                    Case "gg" : sb.Append(Eras(era).Initial)
                    Case "g" : sb.Append(Eras(era).Letter)
                    Case "ee" : sb.Append(eraYear.ToString("00"))
                    Case "e" : sb.Append(eraYear.ToString())
                    Case "yyyy" : sb.Append(d.Year.ToString("0000"))
                    Case "yy" : sb.Append((d.Year Mod 100).ToString("00"))
                    Case "MM" : sb.Append(d.Month.ToString("00"))
                    Case "M" : sb.Append(d.Month.ToString())
                    Case "dd" : sb.Append(d.Day.ToString("00"))
                    Case "d" : sb.Append(d.Day.ToString())
                    Case "HH" : sb.Append(d.Hour.ToString("00"))
                    Case "H" : sb.Append(d.Hour.ToString())
                    Case "mm" : sb.Append(d.Minute.ToString("00"))
                    Case "ss" : sb.Append(d.Second.ToString("00"))
                    Case Else
                        sb.Append(If(m.Value.StartsWith("\"), m.Value.Substring(1), m.Value))
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Reads an era date (R. 06年04月01日, 令和6年4月1日, H31/4/30) or a Western one.</summary>
        Public Function TryParse(ByVal text As String, ByVal pattern As String, ByRef result As Date) As Boolean
            Dim t As String = text.Trim()
            Dim eraIndex As Integer = -1
            For i As Integer = 0 To Eras.Length - 1
                For Each mark As String In {Eras(i).Name, Eras(i).Initial, Eras(i).Letter, Eras(i).Letter.ToLowerInvariant()}
                    If t.StartsWith(mark) Then
                        eraIndex = i
                        t = t.Substring(mark.Length)
                        Exit For
                    End If
                Next
                If eraIndex >= 0 Then Exit For
            Next
            Dim nums As New List(Of Integer)
            For Each m As Match In Regex.Matches(t, "\d+")
                nums.Add(Integer.Parse(m.Value))
            Next
            If nums.Count < 3 Then
                If nums.Count = 1 AndAlso eraIndex < 0 AndAlso t.Trim().Length = 8 Then
                    Dim s As String = t.Trim()
                    nums = New List(Of Integer) From {Integer.Parse(s.Substring(0, 4)), Integer.Parse(s.Substring(4, 2)), Integer.Parse(s.Substring(6, 2))}
                Else
                    Return False
                End If
            End If
            Dim year As Integer = nums(0)
            If eraIndex >= 0 Then
                year = Eras(eraIndex).Start.Year + year - 1
            ElseIf year < 100 AndAlso pattern.Contains("e") Then
                ' an era pattern typed without its era: the current era
                year = Eras(0).Start.Year + year - 1
            End If
            Try
                result = New Date(year, nums(1), nums(2))
                Return True
            Catch ex As ArgumentOutOfRangeException
                Return False
            End Try
        End Function
    End Module

    ''' <summary>An input pattern: \D = digit, \W = any character, {n,m} = how many; other text is literal.</summary>
    Public Class MaskFormat
        Public Sub New()
            Me.New("", "", "")
        End Sub
        Public Sub New(ByVal pattern As String, ByVal positiveText As String, ByVal negativeText As String)
            Me.Pattern = If(pattern, "")
        End Sub
        Public Property Pattern As String

        Friend Function ToRegex() As Regex
            Dim rx As String = Pattern.Replace(" ", "")
            rx = rx.Replace("\D", "[0-9]").Replace("\W", ".").Replace("\A", "[A-Z]").Replace("\a", "[a-z]")
            Return New Regex("^" & rx & "$")
        End Function

        ''' <summary>True when the text fits the pattern (an empty text always fits).</summary>
        Public Function IsMatch(ByVal text As String) As Boolean
            If String.IsNullOrEmpty(text) OrElse Pattern.Length = 0 Then Return True
            Return ToRegex().IsMatch(text)
        End Function

        Friend Function AllowsChar(ByVal c As Char) As Boolean
            If Pattern.Contains("\W") Then Return True
            If Pattern.Contains("\D") AndAlso Char.IsDigit(c) Then Return True
            Return Pattern.Replace("\D", "").Replace("\W", "").Contains(c)
        End Function

        ''' <summary>The text laid into the pattern, its literals put in where they belong (the "-" of
        ''' "\D{3}-\D{4}": "1600023" is "160-0023"), as the control shows and gives its Text.</summary>
        Public Function Fit(ByVal text As String) As String
            Return Walk(text, True)
        End Function

        ''' <summary>The characters of the text that fill the pattern, without its literals.</summary>
        Public Function Strip(ByVal text As String) As String
            Return Walk(text, False)
        End Function

        Private Shared ReadOnly PartRx As New Regex("\\(.)(?:\{\s*(\d+)\s*(?:,\s*(\d+)\s*)?\})?|(.)")

        Private Function Walk(ByVal text As String, ByVal withLiterals As Boolean) As String
            If String.IsNullOrEmpty(text) OrElse Pattern.Length = 0 Then Return If(text, "")
            Dim sb As New System.Text.StringBuilder()
            Dim i As Integer = 0
            For Each m As Match In PartRx.Matches(Pattern)
                If i >= text.Length Then Exit For
                If m.Groups(4).Success Then
                    ' a literal: put in, and passed over where it was typed
                    If text(i) = m.Groups(4).Value(0) Then i += 1
                    If withLiterals Then sb.Append(m.Groups(4).Value)
                    Continue For
                End If
                Dim min As Integer = If(m.Groups(2).Success, Integer.Parse(m.Groups(2).Value), 1)
                Dim max As Integer = If(m.Groups(3).Success, Integer.Parse(m.Groups(3).Value), min)
                Dim n As Integer = 0
                While n < max AndAlso i < text.Length
                    If IsOfClass(text(i), m.Groups(1).Value(0)) Then
                        sb.Append(text(i))
                        n += 1
                    ElseIf n >= min Then
                        ' a literal typed ends a part of varying length
                        Exit While
                    End If
                    i += 1
                End While
            Next
            Return sb.ToString()
        End Function

        Private Shared Function IsOfClass(ByVal c As Char, ByVal cls As Char) As Boolean
            Select Case cls
                Case "D"c : Return Char.IsDigit(c)
                Case "A"c : Return c >= "A"c AndAlso c <= "Z"c
                Case "a"c : Return c >= "a"c AndAlso c <= "z"c
                Case Else : Return True
            End Select
        End Function
    End Class

    ''' <summary>A date as the date controls hold it.</summary>
    Public Class DateTimeEx
        Private ReadOnly m_value As Date
        Public Sub New(ByVal value As Date)
            m_value = value
        End Sub
        Public ReadOnly Property Value As Date
            Get
                Return m_value
            End Get
        End Property
        Public ReadOnly Property Year As Integer
            Get
                Return m_value.Year
            End Get
        End Property
        Public ReadOnly Property Month As Integer
            Get
                Return m_value.Month
            End Get
        End Property
        Public ReadOnly Property Day As Integer
            Get
                Return m_value.Day
            End Get
        End Property
        Public ReadOnly Property DayOfWeek As DayOfWeek
            Get
                Return m_value.DayOfWeek
            End Get
        End Property
        Public Function ToDateTime() As Date
            Return m_value
        End Function
        Public Overrides Function ToString() As String
            Return m_value.ToString()
        End Function
        Public Overloads Function ToString(ByVal format As String) As String
            Return m_value.ToString(format)
        End Function
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim o As DateTimeEx = TryCast(obj, DateTimeEx)
            Return o IsNot Nothing AndAlso o.m_value = m_value
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return m_value.GetHashCode()
        End Function
        Public Shared Widening Operator CType(ByVal d As Date) As DateTimeEx
            Return New DateTimeEx(d)
        End Operator
        Public Shared Widening Operator CType(ByVal d As DateTimeEx) As Date
            Return d.m_value
        End Operator
    End Class

    ''' <summary>A balloon tip shown for a control.</summary>
    Public Class TipInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal font As Font, ByVal bold As Boolean, ByVal foreColor As Color,
                       ByVal title As String, ByVal titleFont As Font, ByVal titleBold As Boolean, ByVal titleForeColor As Color,
                       ByVal backColor As Color, ByVal icon As IconType, ByVal delay As Integer, ByVal visible As Boolean)
            Me.Text = text
            Me.Font = font
            Me.ForeColor = foreColor
            Me.Title = title
            Me.BackColor = backColor
            Me.Icon = icon
            Me.Delay = delay
            Me.Visible = visible
        End Sub
        Public Property Text As String
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Title As String
        Public Property BackColor As Color
        Public Property Icon As IconType
        Public Property Delay As Integer
        Public Property Visible As Boolean
    End Class

    ''' <summary>Common part of a combo or list item: what is shown, its note and its value.</summary>
    Public Class ListItemBase
        Public Property Content As Object
        Public Property Description As Object
        Public Property Value As Object
        Public Property Image As Object
        Public Property ImageIndex As Integer
        Public Property Visible As Boolean = True
        Public Property Tag As Object

        ''' <summary>The text shown for the item.</summary>
        Friend ReadOnly Property ContentText As String
            Get
                Return If(Content Is Nothing, "", Content.ToString())
            End Get
        End Property
        ''' <summary>The item's type name, then its text (the bonus-round screens find "N回" after a leading part).</summary>
        Public Overrides Function ToString() As String
            Return Me.GetType().Name & ": " & ContentText
        End Function
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim o As ListItemBase = TryCast(obj, ListItemBase)
            If o Is Nothing Then Return False
            Return Object.Equals(ToString(), o.ToString()) AndAlso Object.Equals(NStr(Value), NStr(o.Value))
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return ToString().GetHashCode()
        End Function
        Private Shared Function NStr(ByVal o As Object) As String
            Return If(o Is Nothing, "", o.ToString())
        End Function
    End Class

    Public Class ComboItem
        Inherits ListItemBase
        Public Sub New()
        End Sub
        Public Sub New(ByVal content As String)
            Me.Content = content
        End Sub
        Public Sub New(ByVal image As Object, ByVal content As String, ByVal value As Object)
            Me.Image = image
            Me.Content = content
            Me.Value = value
            Me.Description = value
        End Sub
        Public Sub New(ByVal imageIndex As Integer, ByVal image As Object, ByVal content As String, ByVal description As String, ByVal value As Object)
            Me.ImageIndex = imageIndex
            Me.Image = image
            Me.Content = content
            Me.Description = description
            Me.Value = value
        End Sub
        Public Sub New(ByVal imageIndex As Integer, ByVal image As Object, ByVal content As String, ByVal description As String, ByVal value As Object,
                       ByVal backColor As Color, ByVal visible As Boolean, ByVal foreColor As Color, ByVal tag As Object, ByVal enabled As Boolean)
            Me.New(imageIndex, image, content, description, value)
            Me.BackColor = backColor
            Me.Visible = visible
            Me.ForeColor = foreColor
            Me.Tag = tag
            Me.Enabled = enabled
        End Sub
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Enabled As Boolean = True
        Public Function Clone() As ComboItem
            Return DirectCast(MemberwiseClone(), ComboItem)
        End Function
    End Class

    Public Class ListItem
        Inherits ListItemBase
        Public Sub New()
        End Sub
        Public Sub New(ByVal imageIndex As Integer, ByVal image As Object, ByVal content As String, ByVal description As String, ByVal value As Object)
            Me.ImageIndex = imageIndex
            Me.Image = image
            Me.Content = content
            Me.Description = description
            Me.Value = value
        End Sub
    End Class

    Public Class KeyExitEventArgs
        Inherits EventArgs
        Public Sub New(ByVal key As ExitKeys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As ExitKeys
    End Class

    Public Delegate Sub KeyExitEventHandler(ByVal sender As Object, ByVal e As KeyExitEventArgs)

    Public Class ResultStringEventArgs
        Inherits EventArgs
        Public Sub New(ByVal readString As String)
            Me.ReadString = readString
        End Sub
        Public ReadOnly Property ReadString As String
    End Class

    Public Delegate Sub ResultStringEventHandler(ByVal sender As Object, ByVal e As ResultStringEventArgs)

    ''' <summary>Raised before the text changes; Cancel keeps the old text.</summary>
    Public Class TextChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal newText As String)
            Me.NewText = newText
        End Sub
        Public ReadOnly Property NewText As String
    End Class

    Public Delegate Sub TextChangingEventHandler(ByVal sender As Object, ByVal e As TextChangingEventArgs)

End Namespace
