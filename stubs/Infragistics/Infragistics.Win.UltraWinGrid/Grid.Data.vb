' Stand-in for Infragistics.Win.UltraWinGrid (stubs/Infragistics): the data side shared by UltraGrid, UltraCombo and
' UltraDropDown - resolving a data source to its list and columns, reading and writing values, the text shown for a
' value (format, value list, drop-down editor) and the value for a typed text.
Imports System.Globalization
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>A control that shows a layout and is told when its settings change.</summary>
    Friend Interface IGridOwner
        Sub OnLayoutChanged()
        Sub OnColumnChanged(col As UltraGridColumn)
    End Interface

    Friend Module GridData

        ''' <summary>The list behind a data source (a DataTable gives its DefaultView), or an empty list.</summary>
        Function ResolveList(dataSource As Object, dataMember As String) As IList
            If dataSource Is Nothing Then Return New ArrayList
            Dim l As IList = TryCast(ListBindingHelper.GetList(dataSource, If(dataMember, "")), IList)
            Return If(l, New ArrayList)
        End Function

        Function GetProperties(list As IList) As PropertyDescriptorCollection
            Return ListBindingHelper.GetListItemProperties(list)
        End Function

        ''' <summary>What identifies a list item across views: the DataRow of a DataRowView, else the item.</summary>
        Function ItemKey(item As Object) As Object
            Dim drv As DataRowView = TryCast(item, DataRowView)
            Return If(drv Is Nothing, item, drv.Row)
        End Function

        Function ListName(list As IList) As String
            Dim dv As DataView = TryCast(list, DataView)
            If dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then Return dv.Table.TableName
            Return ""
        End Function

        Function GetValue(item As Object, key As String, pd As PropertyDescriptor) As Object
            Dim drv As DataRowView = TryCast(item, DataRowView)
            Try
                If drv IsNot Nothing Then Return drv(key)
                If pd IsNot Nothing Then Return pd.GetValue(item)
            Catch ex As Exception When TypeOf ex Is RowNotInTableException OrElse TypeOf ex Is DeletedRowInaccessibleException
                Return DBNull.Value
            End Try
            Return item
        End Function

        Sub SetValue(item As Object, key As String, pd As PropertyDescriptor, value As Object)
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                drv(key) = If(value Is Nothing, DBNull.Value, value)
            ElseIf pd IsNot Nothing AndAlso Not pd.IsReadOnly Then
                pd.SetValue(item, If(TypeOf value Is DBNull, Nothing, value))
            End If
        End Sub

        ''' <summary>True when both are empty (Nothing/DBNull) or hold the same value, compared as number or text when the types differ.</summary>
        Function ValuesEqual(a As Object, b As Object) As Boolean
            Dim aEmpty As Boolean = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bEmpty As Boolean = b Is Nothing OrElse TypeOf b Is DBNull
            If aEmpty OrElse bEmpty Then Return aEmpty AndAlso bEmpty
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            If TypeOf a Is Boolean AndAlso IsNumber(b) Then Return CBool(a) = CBool(b)
            If TypeOf b Is Boolean AndAlso IsNumber(a) Then Return CBool(a) = CBool(b)
            Return String.Equals(a.ToString(), b.ToString())
        End Function

        Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is SByte OrElse
                TypeOf v Is UShort OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong
        End Function

        Function IsNumericType(t As Type) As Boolean
            If t Is Nothing Then Return False
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16,
                     TypeCode.UInt32, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>The data source, value member and display member of a drop-down editor, a combo or nothing.</summary>
        Private Function EditorSource(editor As Object, ByRef ds As Object, ByRef dm As String, ByRef vm As String, ByRef dispM As String) As Boolean
            Dim dd As UltraDropDown = TryCast(editor, UltraDropDown)
            If dd IsNot Nothing Then
                ds = dd.DataSource : dm = dd.DataMember : vm = dd.ValueMember : dispM = dd.DisplayMember
                Return True
            End If
            Dim cb As UltraCombo = TryCast(editor, UltraCombo)
            If cb IsNot Nothing Then
                ds = cb.DataSource : dm = "" : vm = cb.ValueMember : dispM = cb.DisplayMember
                Return True
            End If
            Return False
        End Function

        ''' <summary>The texts of one drop-down editor by value, rebuilt when its list or members change.</summary>
        Private Class LookupCache
            Public List As IList
            Public ValueMember, DisplayMember As String
            Public Map As Dictionary(Of Object, String)
            Public Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
                Map = Nothing
            End Sub
        End Class

        Private ReadOnly _caches As New Runtime.CompilerServices.ConditionalWeakTable(Of Object, LookupCache)

        Private Function NormKey(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            If IsNumber(v) Then Return Convert.ToDecimal(v)
            Return v.ToString()
        End Function

        ''' <summary>The text a value list or drop-down editor shows for the value, or Nothing when it has none.</summary>
        Function LookupText(editor As Object, value As Object) As String
            Dim vl As ValueList = TryCast(editor, ValueList)
            If vl IsNot Nothing Then Return vl.GetText(value)
            Dim ds As Object = Nothing, dm As String = Nothing, vm As String = Nothing, dispM As String = Nothing
            If Not EditorSource(editor, ds, dm, vm, dispM) OrElse ds Is Nothing Then Return Nothing
            Dim key As Object = NormKey(value)
            If key Is Nothing Then Return Nothing
            Dim list As IList = ResolveList(ds, dm)
            Dim c As LookupCache = _caches.GetOrCreateValue(editor)
            If c.Map Is Nothing OrElse c.List IsNot list OrElse c.ValueMember <> vm OrElse c.DisplayMember <> dispM Then
                If c.List IsNot list Then
                    If TypeOf c.List Is IBindingList Then RemoveHandler DirectCast(c.List, IBindingList).ListChanged, AddressOf c.OnListChanged
                    If TypeOf list Is IBindingList Then AddHandler DirectCast(list, IBindingList).ListChanged, AddressOf c.OnListChanged
                End If
                c.List = list : c.ValueMember = vm : c.DisplayMember = dispM
                Dim props As PropertyDescriptorCollection = GetProperties(list)
                Dim pv As PropertyDescriptor = If(String.IsNullOrEmpty(vm), Nothing, props.Find(vm, True))
                Dim pt As PropertyDescriptor = If(String.IsNullOrEmpty(dispM), Nothing, props.Find(dispM, True))
                Dim map As New Dictionary(Of Object, String)
                For Each item As Object In list
                    Dim k As Object = NormKey(If(pv Is Nothing, item, pv.GetValue(item)))
                    If k Is Nothing OrElse map.ContainsKey(k) Then Continue For
                    Dim t As Object = If(pt Is Nothing, item, pt.GetValue(item))
                    map(k) = If(t Is Nothing OrElse TypeOf t Is DBNull, "", t.ToString())
                Next
                c.Map = map
            End If
            Dim text As String = Nothing
            Return If(c.Map.TryGetValue(key, text), text, Nothing)
        End Function

        ''' <summary>The items of a value list or drop-down editor in its order: each item's value with its text.</summary>
        Function LookupItems(editor As Object) As List(Of KeyValuePair(Of Object, String))
            Dim result As New List(Of KeyValuePair(Of Object, String))
            Dim vl As ValueList = TryCast(editor, ValueList)
            If vl IsNot Nothing Then
                For Each it As ValueListItem In vl.ValueListItems
                    result.Add(New KeyValuePair(Of Object, String)(it.DataValue, it.ToString()))
                Next
                Return result
            End If
            Dim ds As Object = Nothing, dm As String = Nothing, vm As String = Nothing, dispM As String = Nothing
            If Not EditorSource(editor, ds, dm, vm, dispM) OrElse ds Is Nothing Then Return result
            Dim list As IList = ResolveList(ds, dm)
            Dim props As PropertyDescriptorCollection = GetProperties(list)
            Dim pv As PropertyDescriptor = If(String.IsNullOrEmpty(vm), Nothing, props.Find(vm, True))
            Dim pt As PropertyDescriptor = If(String.IsNullOrEmpty(dispM), Nothing, props.Find(dispM, True))
            For Each item As Object In list
                Dim t As Object = If(pt Is Nothing, item, pt.GetValue(item))
                result.Add(New KeyValuePair(Of Object, String)(If(pv Is Nothing, item, pv.GetValue(item)), If(t Is Nothing OrElse TypeOf t Is DBNull, "", t.ToString())))
            Next
            Return result
        End Function

        ''' <summary>The value whose text (in the value list or drop-down editor) is the given text; False when none.</summary>
        Function LookupValue(editor As Object, text As String, ByRef value As Object) As Boolean
            For Each it As KeyValuePair(Of Object, String) In LookupItems(editor)
                If String.Equals(it.Value, text, StringComparison.CurrentCultureIgnoreCase) Then value = it.Key : Return True
            Next
            Return False
        End Function

        ''' <summary>The values whose text contains the given text (for filtering a looked-up column).</summary>
        Function LookupValuesContaining(editor As Object, text As String) As List(Of Object)
            Return LookupItems(editor).Where(Function(it) it.Value.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0).Select(Function(it) it.Key).ToList()
        End Function

        ''' <summary>The value of the given type for a typed text (current culture; empty text gives DBNull).</summary>
        Function ParseText(text As String, t As Type) As Object
            If text Is Nothing OrElse text.Trim() = "" Then Return DBNull.Value
            If t Is Nothing OrElse t Is GetType(String) OrElse t Is GetType(Object) Then Return text
            Dim c As CultureInfo = CultureInfo.CurrentCulture
            If IsNumericType(t) Then
                Return Convert.ChangeType(Double.Parse(text.Trim(), NumberStyles.Any, c), t, c)
            ElseIf t Is GetType(Date) Then
                Return Date.Parse(text.Trim(), c)
            ElseIf t Is GetType(Boolean) Then
                Dim n As Double
                If Double.TryParse(text, NumberStyles.Any, c, n) Then Return n <> 0
                Return Boolean.Parse(text.Trim())
            End If
            Return Convert.ChangeType(text, t, c)
        End Function

        ''' <summary>A font with the settings of the font data laid over the given font.</summary>
        Function ApplyFont(fd As FontData, baseFont As Font) As Font
            If fd Is Nothing OrElse (String.IsNullOrEmpty(fd.Name) AndAlso fd.SizeInPoints <= 0 AndAlso fd.Bold = DefaultableBoolean.Default AndAlso
                fd.Italic = DefaultableBoolean.Default AndAlso fd.Underline = DefaultableBoolean.Default AndAlso fd.Strikeout = DefaultableBoolean.Default) Then Return Nothing
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            Dim style As FontStyle = baseFont.Style
            If fd.Bold = DefaultableBoolean.True Then style = style Or FontStyle.Bold
            If fd.Bold = DefaultableBoolean.False Then style = style And Not FontStyle.Bold
            ' Italic, Underline and Strikeout set to False leave the base font's style as it is in
            ' this stub, and only Bold is cleared; in Infragistics an explicit False turns that
            ' style off.
            If fd.Italic = DefaultableBoolean.True Then style = style Or FontStyle.Italic
            If fd.Underline = DefaultableBoolean.True Then style = style Or FontStyle.Underline
            If fd.Strikeout = DefaultableBoolean.True Then style = style Or FontStyle.Strikeout
            Try
                Return New Font(If(String.IsNullOrEmpty(fd.Name), baseFont.FontFamily.Name, fd.Name), If(fd.SizeInPoints > 0, fd.SizeInPoints, baseFont.SizeInPoints), style, GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        ''' <summary>Puts the colours, alignment and font of an appearance on a cell style.</summary>
        Sub ApplyAppearance(app As Appearance, style As DataGridViewCellStyle, baseFont As Font)
            If app Is Nothing Then Return
            If Not app.ForeColor.IsEmpty Then style.ForeColor = app.ForeColor
            ' A back colour with an alpha below 255 is dropped here, so the cell keeps its former
            ' back colour; Infragistics paints translucent back colours.
            If Not app.BackColor.IsEmpty AndAlso app.BackColor.A = 255 Then style.BackColor = app.BackColor
            Select Case app.TextHAlign
                Case HAlign.Left : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HAlign.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right : style.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
            Dim f As Font = ApplyFont(app.FontData, If(style.Font, baseFont))
            If f IsNot Nothing Then style.Font = f
        End Sub

    End Module

End Namespace
