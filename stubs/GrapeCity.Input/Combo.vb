' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: Combo, the
' drop-down list control. It holds ComboItems (Content shown, Value kept, Description noted),
' selects them by index, item, text or key, fills itself from a DataSource, and drops a ListBox down.

Namespace GrapeCity.Win.Input

    ''' <summary>The items of a Combo.</summary>
    Public Class ComboItemCollection
        Implements IEnumerable(Of ComboItem)

        Private ReadOnly m_items As New List(Of ComboItem)
        Private ReadOnly m_owner As Combo

        Friend Sub New(ByVal owner As Combo)
            m_owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ComboItem
            Get
                Return m_items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        Public Function Add(ByVal item As ComboItem) As Integer
            m_items.Add(item)
            m_owner.ItemsChanged()
            Return m_items.Count - 1
        End Function

        Public Function Add(ByVal content As String) As Integer
            Return Add(New ComboItem(content))
        End Function

        Public Function Add(ByVal image As Object, ByVal content As String, ByVal value As Object) As Integer
            Return Add(New ComboItem(image, content, value))
        End Function

        Public Sub AddRange(ByVal items As ComboItem())
            If items Is Nothing Then Return
            m_items.AddRange(items)
            m_owner.ItemsChanged()
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal item As ComboItem)
            m_items.Insert(index, item)
            m_owner.ItemsChanged()
        End Sub

        Public Sub Remove(ByVal item As ComboItem)
            m_items.Remove(item)
            m_owner.ItemsChanged()
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            m_items.RemoveAt(index)
            m_owner.ItemsChanged()
        End Sub

        Public Sub Clear()
            m_items.Clear()
            ' Like a Windows Forms combo: clearing the list deselects without SelectedIndexChanged.
            m_owner.ItemsChanged(False)
        End Sub

        Public Function IndexOf(ByVal item As ComboItem) As Integer
            Return m_items.IndexOf(item)
        End Function

        Public Function Contains(ByVal item As ComboItem) As Boolean
            Return m_items.Contains(item)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of ComboItem) Implements IEnumerable(Of ComboItem).GetEnumerator
            Return m_items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_items.GetEnumerator()
        End Function
    End Class

    Public Class Combo
        Inherits EditBase

        Private ReadOnly m_items As ComboItemCollection
        Private m_selectedIndex As Integer = -1
        Private m_style As ComboBoxStyle = ComboBoxStyle.DropDown
        Private m_dataSource As Object
        Private m_displayMember As String = ""
        Private m_valueMember As String = ""
        Private m_format As New MaskFormat()

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New()
            m_items = New ComboItemCollection(Me)
            UpdateDropDownButton()
        End Sub

        Public ReadOnly Property Items As ComboItemCollection
            Get
                Return m_items
            End Get
        End Property

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return m_style
            End Get
            Set(ByVal value As ComboBoxStyle)
                m_style = value
            End Set
        End Property

        Public Property Format As MaskFormat
            Get
                Return m_format
            End Get
            Set(ByVal value As MaskFormat)
                m_format = If(value, New MaskFormat())
            End Set
        End Property

        Public Property DropDownWidth As Integer
        Public Property DescriptionWidth As Integer
        Public Property MaxDropDownItems As Integer = 8
        Public Property IntegralHeight As Boolean = True
        Public Property ItemHeight As Integer = 15
        Public Property ListBoxStyle As ListBoxStyle = ListBoxStyle.Simple
        Public Property ScrollBarMode As ScrollBarMode = ScrollBarMode.Automatic
        Public Property ShowScrollBar As Boolean = True
        Public Property SortBy As TargetMember = TargetMember.Content
        Public Property HighlightText As HighlightText = HighlightText.None
        Public Property PromptChar As Char = "_"c

        Protected Overrides ReadOnly Property HasDropDownButton As Boolean
            Get
                Return True
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return m_selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= m_items.Count Then Throw New ArgumentOutOfRangeException(NameOf(value))
                SelectIndex(value, True)
            End Set
        End Property

        Private Sub SelectIndex(ByVal index As Integer, ByVal writeText As Boolean, Optional ByVal raiseChanged As Boolean = True)
            Dim changed As Boolean = index <> m_selectedIndex
            m_selectedIndex = index
            ' like a Windows Forms combo: no selection set by the program clears the text too (the date
            ' editors clear their era so; a text kept there showed 令和 with no era chosen)
            If writeText Then SetTextInternal(If(index >= 0, m_items(index).ContentText, ""))
            ' an item chosen while the combo has no focus shows its text selected whole, so that SelectedText
            ' replaces it (社員情報 sets the era so on each showing; inserted, 令和令和 read 和令)
            If index >= 0 AndAlso Not Focused Then SelectAll()
            If changed AndAlso raiseChanged Then OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Public Property SelectedItem As ComboItem
            Get
                If m_selectedIndex < 0 Then Return Nothing
                Return m_items(m_selectedIndex)
            End Get
            Set(ByVal value As ComboItem)
                If value Is Nothing Then
                    SelectIndex(-1, True)
                    Return
                End If
                For i As Integer = 0 To m_items.Count - 1
                    If m_items(i) Is value OrElse m_items(i).Equals(value) Then
                        SelectIndex(i, True)
                        Return
                    End If
                Next
            End Set
        End Property

        ''' <summary>The text shown for the selection.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                Return Text
            End Get
        End Property

        ''' <summary>The text of the control; setting it selects the item that shows it (or has it as value).</summary>
        Public Property Value As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Dim v As String = If(value, "")
                Dim i As Integer = FindStringExact(v)
                If i >= 0 Then
                    SelectIndex(i, True)
                Else
                    SelectIndex(-1, False)
                    SetTextInternal(If(m_style = ComboBoxStyle.DropDownList, "", v))
                End If
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                FillFromDataSource()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return m_displayMember
            End Get
            Set(ByVal value As String)
                m_displayMember = If(value, "")
                FillFromDataSource()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return m_valueMember
            End Get
            Set(ByVal value As String)
                m_valueMember = If(value, "")
                FillFromDataSource()
            End Set
        End Property

        Private Sub FillFromDataSource()
            If m_dataSource Is Nothing Then Return
            Dim list As IList = Nothing
            If TypeOf m_dataSource Is IListSource Then
                list = DirectCast(m_dataSource, IListSource).GetList()
            ElseIf TypeOf m_dataSource Is IList Then
                list = DirectCast(m_dataSource, IList)
            End If
            If list Is Nothing Then Return
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
            Dim items As New List(Of ComboItem)
            For Each row As Object In list
                Dim content As Object = If(m_displayMember.Length > 0 AndAlso props(m_displayMember) IsNot Nothing, props(m_displayMember).GetValue(row), row)
                Dim val As Object = If(m_valueMember.Length > 0 AndAlso props(m_valueMember) IsNot Nothing, props(m_valueMember).GetValue(row), content)
                items.Add(New ComboItem() With {.Content = If(content Is Nothing OrElse TypeOf content Is DBNull, "", content.ToString()), .Value = val})
            Next
            m_items.Clear()
            m_items.AddRange(items.ToArray())
        End Sub

        Friend Sub ItemsChanged(Optional ByVal raiseChanged As Boolean = True)
            If m_selectedIndex >= m_items.Count Then SelectIndex(-1, m_style = ComboBoxStyle.DropDownList, raiseChanged)
        End Sub

        Public Function FindString(ByVal s As String) As Integer
            Return FindString(s, -1, TargetMember.Content)
        End Function

        ''' <summary>First item after startIndex whose member starts with the text; -1 if none.</summary>
        Public Function FindString(ByVal s As String, ByVal startIndex As Integer, ByVal member As TargetMember) As Integer
            For i As Integer = startIndex + 1 To m_items.Count - 1
                If MemberText(m_items(i), member).StartsWith(If(s, ""), StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>First item whose content is the text, else the first whose value (key) is it; -1 if none.</summary>
        Public Function FindStringExact(ByVal s As String) As Integer
            Dim i As Integer = FindStringExact(s, -1, TargetMember.Content)
            If i < 0 AndAlso Not String.IsNullOrEmpty(s) Then i = FindStringExact(s, -1, TargetMember.Value)
            Return i
        End Function

        ''' <summary>First item after startIndex whose member is the text; -1 if none.</summary>
        Public Function FindStringExact(ByVal s As String, ByVal startIndex As Integer, ByVal member As TargetMember) As Integer
            For i As Integer = startIndex + 1 To m_items.Count - 1
                If String.Equals(MemberText(m_items(i), member), If(s, ""), StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Shared Function MemberText(ByVal item As ComboItem, ByVal member As TargetMember) As String
            Dim v As Object
            Select Case member
                Case TargetMember.Value : v = item.Value
                Case TargetMember.Description : v = item.Description
                Case Else : v = item.Content
            End Select
            Return If(v Is Nothing, "", v.ToString())
        End Function

        Protected Overridable Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If m_style = ComboBoxStyle.DropDownList AndAlso Not Char.IsControl(e.KeyChar) Then
                ' a typed character selects the next item that starts with it
                If Not [ReadOnly] Then
                    For n As Integer = 1 To m_items.Count
                        Dim i As Integer = (Math.Max(m_selectedIndex, 0) + n) Mod m_items.Count
                        If m_items(i).ContentText.StartsWith(e.KeyChar.ToString(), StringComparison.CurrentCultureIgnoreCase) Then
                            SelectIndex(i, True)
                            Exit For
                        End If
                    Next
                End If
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse [ReadOnly] OrElse e.Alt Then Return
            If m_style = ComboBoxStyle.DropDownList AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down AndAlso m_selectedIndex < m_items.Count - 1 Then
                SelectIndex(m_selectedIndex + 1, True)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up AndAlso m_selectedIndex > 0 Then
                SelectIndex(m_selectedIndex - 1, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not Updating AndAlso m_style <> ComboBoxStyle.DropDownList Then
                Dim i As Integer = FindStringExact(Text, -1, TargetMember.Content)
                If i <> m_selectedIndex Then SelectIndex(i, False)
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnDropDownOpening()
            If m_items.Count = 0 Then Return
            Dim list As New ListBox() With {.IntegralHeight = False, .BorderStyle = BorderStyle.None, .Font = Font}
            For Each it As ComboItem In m_items
                list.Items.Add(it.ContentText)
            Next
            list.Width = If(DropDownWidth > 0, DropDownWidth, Width)
            list.Height = Math.Min(m_items.Count, Math.Max(1, MaxDropDownItems)) * list.ItemHeight + 4
            If m_selectedIndex >= 0 Then list.SelectedIndex = m_selectedIndex
            Dim host As New ToolStripControlHost(list) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = list.Size}
            Dim popup As New DropDownPopup() With {.Padding = Padding.Empty, .Opener = Me}
            popup.Items.Add(host)
            Dim choose As Action = Sub()
                                       Dim i As Integer = list.SelectedIndex
                                       popup.Close()
                                       If i >= 0 Then SelectIndex(i, True)
                                       Focus()
                                   End Sub
            AddHandler list.Click, Sub(s, ev) choose()
            AddHandler list.KeyDown, Sub(s, ev)
                                         If ev.KeyCode = Keys.Enter Then choose()
                                         If ev.KeyCode = Keys.Escape Then popup.Close()
                                     End Sub
            popup.Show(Me, New Point(0, Height))
            list.Focus()
        End Sub

    End Class

End Namespace
