' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle.Editors), which cannot be had here:
' the cell editors. An editor gives a cell its value type (text, number, date, list item), turns
' values into the text shown and typed text back into values, and checks the number range.

Imports System.Globalization

Namespace GrapeCity.Win.ElTabelle.Editors

    Public Enum AllowSpace
        Both = 0
        No = 1
    End Enum

    Public Enum DropDownItemsStyle
        Normal = 0
        ItemIndent = 1
    End Enum

    Public Enum TargetMember
        Content = 0
        Value = 1
        Description = 2
    End Enum

    Public Enum Visibility
        Always = 0
        Hidden = 1
        NotOnFocus = 2
    End Enum

    ''' <summary>Base of every cell editor: how the cell's value is typed, shown and read back.</summary>
    Public MustInherit Class GridEditor
        Implements ICloneable

        Public Property [ReadOnly] As Boolean
        Public Property ContextMenu As ContextMenu = New ContextMenu()

        ''' <summary>The value as this editor keeps it (Nothing for no value).</summary>
        Public Overridable Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return value
        End Function

        ''' <summary>The text a cell with this value shows.</summary>
        Public Overridable Function FormatValue(ByVal value As Object) As String
            If value Is Nothing Then Return ""
            Return value.ToString()
        End Function

        ''' <summary>Reads typed text; False when it is no value of this editor.</summary>
        Public Overridable Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            value = If(String.IsNullOrEmpty(text), Nothing, text)
            Return True
        End Function

        ''' <summary>Reads the text a user typed over a cell's old value (by default as TryParse).</summary>
        Public Overridable Function TryParseEdit(ByVal text As String, ByVal oldValue As Object, ByRef value As Object) As Boolean
            Return TryParse(text, value)
        End Function

        ''' <summary>The text placed in the in-cell text box when editing starts.</summary>
        Public Overridable Function EditText(ByVal value As Object) As String
            Return FormatValue(value)
        End Function

        Public Overridable Function Clone() As Object Implements ICloneable.Clone
            Dim c As GridEditor = DirectCast(MemberwiseClone(), GridEditor)
            c.ContextMenu = New ContextMenu()
            For Each m As MenuItem In ContextMenu.MenuItems
                c.ContextMenu.MenuItems.Add(m.CloneMenu())
            Next
            Return c
        End Function
    End Class

    Public Class TextEditor
        Inherits GridEditor
        Public Property MaxLength As Integer
        Public Property SelectionStart As Integer
        Public Property AllowSpace As AllowSpace = AllowSpace.Both
        Friend Property Owner As Sheet

        ''' <summary>Selects the text of the cell being edited.</summary>
        Public Sub SelectAll()
            If Owner IsNot Nothing Then Owner.SelectEditText(0, -1)
        End Sub

        Public Overrides Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return value.ToString()
        End Function

        Public Overrides Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            If MaxLength > 0 AndAlso text IsNot Nothing AndAlso text.Length > MaxLength Then text = text.Substring(0, MaxLength)
            Return MyBase.TryParse(text, value)
        End Function
    End Class

    ''' <summary>The editor of a cell whose layout gave it none (the layout resources are missing):
    ''' it keeps a value as the program set it (a number stays a number), and a user's text over a
    ''' number is read as a number.</summary>
    Friend Class GeneralEditor
        Inherits TextEditor

        Public Overrides Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return value
        End Function

        Public Overrides Function TryParseEdit(ByVal text As String, ByVal oldValue As Object, ByRef value As Object) As Boolean
            Dim d As Decimal
            If IsNumber(oldValue) AndAlso Decimal.TryParse(If(text, "").Replace(",", ""), NumberStyles.Number, CultureInfo.InvariantCulture, d) Then
                value = d
                Return True
            End If
            Return TryParse(text, value)
        End Function

        Friend Shared Function IsNumber(ByVal v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Short OrElse TypeOf v Is Single
        End Function
    End Class

    ''' <summary>A number pattern with sign texts, zero and no-value texts; Digit is the pattern.</summary>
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

        Public Function Format(ByVal value As Decimal?) As String
            If Not value.HasValue Then Return Null
            If value.Value = 0D AndAlso Zero.Length > 0 Then Return Zero
            Dim body As String = Math.Abs(value.Value).ToString(If(Digit.Length = 0, "0.##########", Digit), CultureInfo.InvariantCulture)
            If value.Value < 0D Then Return NegativePrefix & body & NegativeSuffix
            Return PositivePrefix & body & PositiveSuffix
        End Function
    End Class

    Public Class NumberEditor
        Inherits GridEditor
        Public Property Format As NumberFormat = New NumberFormat()
        Public Property DisplayFormat As NumberFormat = New NumberFormat("###,###,###,##0.##########", "", "", "-", "", "", "")
        Public Property MaxValue As Decimal = 99999999999D
        Public Property MinValue As Decimal = -99999999999D
        Public Property ShowDropDown As Visibility = Visibility.Always
        Public Property SpinOnKeys As Boolean = True

        Public Overrides Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is String Then
                Dim v As Object = Nothing
                If TryParse(DirectCast(value, String), v) Then Return v
                Return Nothing
            End If
            Return Convert.ToDecimal(value, CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If value Is Nothing Then Return DisplayFormat.Null
            Return DisplayFormat.Format(Convert.ToDecimal(value))
        End Function

        Public Overrides Function EditText(ByVal value As Object) As String
            If value Is Nothing Then Return ""
            Return Convert.ToDecimal(value).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Reads a number; a number outside MinValue..MaxValue is refused.</summary>
        Public Overrides Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            Dim t As String = If(text, "").Trim().Replace(",", "")
            If DisplayFormat.NegativePrefix.Length > 0 AndAlso DisplayFormat.NegativePrefix <> "-" AndAlso t.StartsWith(DisplayFormat.NegativePrefix) Then
                t = "-" & t.Substring(DisplayFormat.NegativePrefix.Length)
            End If
            If t.Length = 0 Then
                value = Nothing
                Return True
            End If
            Dim d As Decimal
            If Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return False
            If d < MinValue OrElse d > MaxValue Then Return False
            value = d
            Return True
        End Function
    End Class

    Public Class DateFormat
        Public Sub New()
            Me.New("yyyy/MM/dd", "", "")
        End Sub
        Public Sub New(ByVal pattern As String, ByVal emptyText As String, ByVal nullText As String)
            Me.Pattern = If(pattern, "")
            Me.NullText = If(nullText, "")
        End Sub
        Public Property Pattern As String
        Public Property NullText As String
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

    Public Class DateEditor
        Inherits GridEditor
        Public Property Format As DateFormat = New DateFormat()
        Public Property DisplayFormat As DateDisplayFormat = New DateDisplayFormat()
        Public Property PromptChar As Char = "_"c
        Public Property ShowDropDown As Visibility = Visibility.Always
        Public Property SpinOnKeys As Boolean = True

        Public Overrides Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is Date Then Return value
            Dim v As Object = Nothing
            If TryParse(value.ToString(), v) Then Return v
            Return Nothing
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If value Is Nothing Then Return DisplayFormat.NullText
            ' The patterns are InputMan's (ggg = era name, e = year of the era, as ggge年M月).
            Return New GrapeCity.Win.Input.DateFormat(DisplayFormat.Pattern, "", DisplayFormat.NullText).Format(CDate(value))
        End Function

        Public Overrides Function EditText(ByVal value As Object) As String
            If value Is Nothing Then Return ""
            Return CDate(value).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            If String.IsNullOrWhiteSpace(text) Then
                value = Nothing
                Return True
            End If
            Dim d As Date
            Dim t As String = text.Trim()
            If t.Length = 8 AndAlso IsNumeric(t) Then t = t.Substring(0, 4) & "/" & t.Substring(4, 2) & "/" & t.Substring(6, 2)
            If Date.TryParse(t, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                value = d
                Return True
            End If
            Return False
        End Function

    End Class

    ''' <summary>A drop-down list of texts. A cell of a list that takes no typing (Editable False)
    ''' keeps the index of the item picked and shows its text (the screens set and read such cells
    ''' by index); a cell of an editable list keeps the text picked or typed.</summary>
    Public Class ComboBoxEditor
        Inherits GridEditor
        Public Property Items As New List(Of String)
        Public Property AllowSpace As AllowSpace = AllowSpace.Both
        Public Property DropDownWidth As Integer
        Public Property Editable As Boolean = True
        Public Property Format As String = ""
        Public Property MaxDropDownItems As Integer = 8
        Public Property MaxLength As Integer

        Public Overrides Function ToCellValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If Editable Then Return value.ToString()
            Dim index As Integer
            If TypeOf value Is String Then
                index = Items.IndexOf(DirectCast(value, String))
                If index >= 0 Then Return index
                If Integer.TryParse(DirectCast(value, String), index) Then Return index
                Return Nothing
            End If
            Return Convert.ToInt32(value, CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If Not Editable AndAlso TypeOf value Is Integer Then
                Dim index As Integer = DirectCast(value, Integer)
                Return If(index >= 0 AndAlso index < Items.Count, Items(index), "")
            End If
            Return MyBase.FormatValue(value)
        End Function

        Public Overrides Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            If Editable OrElse String.IsNullOrEmpty(text) Then Return MyBase.TryParse(text, value)
            If Not Items.Contains(text) Then Return False
            value = Items.IndexOf(text)
            Return True
        End Function

        Public Overrides Function Clone() As Object
            Dim c As ComboBoxEditor = DirectCast(MyBase.Clone(), ComboBoxEditor)
            c.Items = New List(Of String)(Items)
            Return c
        End Function
    End Class

    Public Class ComboItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal imageIndex As Integer, ByVal value As Object, ByVal content As String, ByVal description As String, ByVal key As String)
            Me.ImageIndex = imageIndex
            Me.Value = value
            Me.Content = content
            Me.Description = description
            Me.Key = key
        End Sub
        Public Property ImageIndex As Integer
        Public Property Value As Object
        Public Property Content As String
        Public Property Description As String
        Public Property Key As String
        Public Property Visible As Boolean = True
        Public Overrides Function ToString() As String
            Return If(Content, "")
        End Function
    End Class

    ''' <summary>The items of a SuperiorComboEditor.</summary>
    Public Class ComboItemCollection
        Inherits List(Of ComboItem)
        Public Sub New()
        End Sub
        Public Sub New(ByVal items As IEnumerable(Of ComboItem))
            MyBase.New(items)
        End Sub
        Public Overloads Sub Add(ByVal content As String)
            Add(New ComboItem() With {.Content = content, .Value = content})
        End Sub
        ''' <summary>An item added with a key keeps the key as its Value and its Description (the
        ''' screens read an item's code from either).</summary>
        Public Overloads Sub Add(ByVal image As Object, ByVal content As String, ByVal value As Object)
            Add(New ComboItem() With {.Content = content, .Value = value, .Description = value?.ToString()})
        End Sub
    End Class

    ''' <summary>A drop-down list of items with a content, a description and a value; the cell shows
    ''' the Content of the item picked and keeps its index in a list that takes no typing (Editable
    ''' False: the screens set and read such cells by index, FindStringExact), its Value otherwise.</summary>
    Public Class SuperiorComboEditor
        Inherits GridEditor
        Public Property Items As New ComboItemCollection()

        ''' <summary>Index of the first item whose member (content, value or description) is the text; -1 if none.</summary>
        Public Function FindStringExact(ByVal text As String, ByVal member As TargetMember) As Integer
            For i As Integer = 0 To Items.Count - 1
                Dim it As ComboItem = Items(i)
                Dim v As Object = If(member = TargetMember.Value, it.Value, If(member = TargetMember.Description, CObj(it.Description), CObj(it.Content)))
                If v IsNot Nothing AndAlso String.Equals(v.ToString(), text) Then Return i
            Next
            Return -1
        End Function

        Public Function FindStringExact(ByVal text As String) As Integer
            Return FindStringExact(text, TargetMember.Content)
        End Function
        Public Property DescriptionWidth As Integer
        Public Property DropDownItemsStyle As DropDownItemsStyle = DropDownItemsStyle.Normal
        Public Property DropDownWidth As Integer
        Public Property Editable As Boolean
        Public Property ItemHeight As Integer = 15
        Public Property MaxDropDownItems As Integer = 8
        Public Property ValueMember As TargetMember = TargetMember.Value

        Friend Function FindByValue(ByVal value As Object) As ComboItem
            If value Is Nothing Then Return Nothing
            For Each it As ComboItem In Items
                If Object.Equals(KeyOf(it), value) OrElse (KeyOf(it) IsNot Nothing AndAlso KeyOf(it).ToString() = value.ToString()) Then Return it
            Next
            Return Nothing
        End Function

        Friend Function FindByContent(ByVal text As String) As ComboItem
            For Each it As ComboItem In Items
                If it.Content = text Then Return it
            Next
            Return Nothing
        End Function

        Friend Function KeyOf(ByVal it As ComboItem) As Object
            Select Case ValueMember
                Case TargetMember.Content : Return it.Content
                Case TargetMember.Description : Return it.Description
                Case Else : Return it.Value
            End Select
        End Function

        Public Overrides Function FormatValue(ByVal value As Object) As String
            If Not Editable AndAlso TypeOf value Is Integer Then Return If(CInt(value) >= 0 AndAlso CInt(value) < Items.Count, Items(CInt(value)).Content, "")
            Dim it As ComboItem = FindByValue(value)
            If it IsNot Nothing Then Return it.Content
            Return MyBase.FormatValue(value)
        End Function

        Public Overrides Function TryParse(ByVal text As String, ByRef value As Object) As Boolean
            If String.IsNullOrEmpty(text) Then
                value = Nothing
                Return True
            End If
            Dim it As ComboItem = If(FindByContent(text), FindByValue(text))
            If it IsNot Nothing Then
                value = If(Editable, KeyOf(it), Items.IndexOf(it))
                Return True
            End If
            If Editable Then
                value = text
                Return True
            End If
            Return False
        End Function

        Public Overrides Function Clone() As Object
            Dim c As SuperiorComboEditor = DirectCast(MyBase.Clone(), SuperiorComboEditor)
            c.Items = New ComboItemCollection(Items)
            Return c
        End Function
    End Class

    ''' <summary>A cell that shows a button; a click raises CellNotify TrueClick.</summary>
    Public Class ButtonEditor
        Inherits GridEditor
        Public Property Text As String = ""
    End Class

    ''' <summary>A cell that only shows its text; an empty cell shows the editor's Text, which
    ''' clearing the cells leaves (fixed text such as a date's 年, 月 and 日).</summary>
    Public Class LabelEditor
        Inherits GridEditor
        Public Sub New()
            [ReadOnly] = True
        End Sub

        Public Property Text As String = ""

        Public Overrides Function FormatValue(ByVal value As Object) As String
            Dim s As String = MyBase.FormatValue(value)
            Return If(s.Length = 0, Text, s)
        End Function
    End Class

End Namespace
