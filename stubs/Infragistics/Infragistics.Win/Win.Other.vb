' Stand-ins for Infragistics.Win.FormattedLinkLabel, .UltraWinProgressBar and .UltraWinToolTip (stubs/Infragistics):
' UltraFormattedLinkLabel on LinkLabel, UltraProgressBar on ProgressBar, UltraToolTipManager on ToolTip.
Imports System.Text.RegularExpressions

Namespace Infragistics.Win.FormattedLinkLabel

    Public Enum TreatValueAs
        Auto = 0
        FormattedText = 1
        URL = 2
        Text = 3
    End Enum

    ''' <summary>A link label: Value is plain text or formatted text with &lt;a href="..."&gt; links; a plain-text
    ''' web address is a link; clicking a link opens its address.</summary>
    Public Class UltraFormattedLinkLabel
        Inherits LinkLabel

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _linkAppearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _activeLinkAppearance As New AppearanceSlot(AddressOf UpdateLook)
        Private _value As Object
        Private _treatValueAs As TreatValueAs
        Private _padding As Size

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property LinkAppearance As Appearance
            Get
                Return _linkAppearance.Value
            End Get
            Set(value As Appearance)
                _linkAppearance.Value = value
            End Set
        End Property
        Public Property ActiveLinkAppearance As Appearance
            Get
                Return _activeLinkAppearance.Value
            End Get
            Set(value As Appearance)
                _activeLinkAppearance.Value = value
            End Set
        End Property
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v
                ShowValue()
            End Set
        End Property
        Public Property TreatValueAs As TreatValueAs
            Get
                Return _treatValueAs
            End Get
            Set(v As TreatValueAs)
                _treatValueAs = v
                ShowValue()
            End Set
        End Property
        Public Shadows Property Padding As Size
            Get
                Return _padding
            End Get
            Set(value As Size)
                _padding = value
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Private Sub ShowValue()
            Dim s As String = If(_value Is Nothing, "", _value.ToString())
            Links.Clear()
            If _treatValueAs <> TreatValueAs.Text AndAlso s.Contains("<") Then
                ' Formatted text: tags are dropped, <a href> parts become links, <br/> breaks lines.
                s = Regex.Replace(s, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
                Dim plain As New System.Text.StringBuilder
                Dim found As New List(Of LinkArea), targets As New List(Of String)
                Dim pos As Integer = 0
                For Each m As Match In Regex.Matches(s, "<a\s+[^>]*href=""([^""]*)""[^>]*>(.*?)</a>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    plain.Append(StripTags(s.Substring(pos, m.Index - pos)))
                    Dim t As String = StripTags(m.Groups(2).Value)
                    found.Add(New LinkArea(plain.Length, t.Length)) : targets.Add(m.Groups(1).Value)
                    plain.Append(t)
                    pos = m.Index + m.Length
                Next
                plain.Append(StripTags(s.Substring(pos)))
                Text = plain.ToString()
                Links.Clear()
                For i As Integer = 0 To found.Count - 1
                    Links.Add(found(i).Start, found(i).Length, targets(i))
                Next
            Else
                Text = s
                Links.Clear()
                Dim m As Match = Regex.Match(s, "(https?://|www\.)\S+", RegexOptions.IgnoreCase)
                If m.Success Then Links.Add(m.Index, m.Length, m.Value)
            End If
        End Sub

        Private Shared Function StripTags(s As String) As String
            Return System.Net.WebUtility.HtmlDecode(Regex.Replace(s, "<[^>]+>", ""))
        End Function

        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            Dim target As String = TryCast(e.Link.LinkData, String)
            If String.IsNullOrEmpty(target) Then Return
            If target.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then target = "http://" & target
            Try
                Process.Start(target)
            Catch ex As Exception
            End Try
        End Sub

        Private Sub UpdateLook()
            ApplyColors(Me, _appearance.Peek)
            Dim l As Appearance = _linkAppearance.Peek
            If l IsNot Nothing AndAlso Not l.ForeColor.IsEmpty Then LinkColor = l.ForeColor
            Dim a As Appearance = _activeLinkAppearance.Peek
            If a IsNot Nothing AndAlso Not a.ForeColor.IsEmpty Then ActiveLinkColor = a.ForeColor
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        [Default] = 0
        Segmented = 1
        Continuous = 2
    End Enum

    ''' <summary>A progress bar (Value, Maximum, Step, PerformStep from ProgressBar).</summary>
    Public Class UltraProgressBar
        Inherits ProgressBar

        Private _style As ProgressBarStyle

        Public Shadows Property Style As ProgressBarStyle
            Get
                Return _style
            End Get
            Set(value As ProgressBarStyle)
                _style = value
                MyBase.Style = If(value = ProgressBarStyle.Continuous, Windows.Forms.ProgressBarStyle.Continuous, Windows.Forms.ProgressBarStyle.Blocks)
            End Set
        End Property
        ''' <summary>
        ''' TextVisible is only stored in this stub and the ProgressBar draws no text, whereas the
        ''' Infragistics bar shows its text while this is True.
        ''' </summary>
        Public Property TextVisible As Boolean = True

        ''' <summary>Sets the position, kept within Minimum..Maximum.</summary>
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinToolTip

    ''' <summary>The tool tip of one control: text, title and image.</summary>
    Public Class UltraToolTipInfo
        Private _text, _title As String

        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(toolTipText As String, toolTipImage As ToolTipImage, toolTipTitle As String, enabled As DefaultableBoolean)
            _text = toolTipText
            Me.ToolTipImage = toolTipImage
            _title = toolTipTitle
            Me.Enabled = enabled
        End Sub

        Public Property ToolTipText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>Formatted text (tags are dropped when shown); it takes the place of ToolTipText.</summary>
        Public Property ToolTipTextFormatted As String
            Get
                ' Gives back the text with its tags stripped and shares its field with
                ' ToolTipText, so a formatted value does not read back as it was set; Infragistics
                ' keeps the formatted text as set, apart from ToolTipText.
                Return _text
            End Get
            Set(value As String)
                _text = If(value Is Nothing, Nothing, System.Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(value, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]+>", "")))
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ToolTipTitle As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' ToolTipImage is stored but never read when the tip is shown, so no icon appears in this
        ''' stub, whereas Infragistics draws the image in the tip.
        ''' </summary>
        Public Property ToolTipImage As ToolTipImage
        Public Property Enabled As DefaultableBoolean
    End Class

    ''' <summary>Shows the UltraToolTipInfo set for each control (with its title) as a Windows Forms tool tip.</summary>
    Public Class UltraToolTipManager
        Inherits Component

        Private ReadOnly _toolTip As New ToolTip
        Private ReadOnly _infos As New Dictionary(Of Control, UltraToolTipInfo)

        Public Sub New()
            AddHandler _toolTip.Popup, AddressOf ToolTip_Popup
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainingControl As ContainerControl
        ''' <summary>
        ''' UseAppStyling is only stored in this stub and changes nothing on screen, unlike
        ''' Infragistics, where it decides whether application styling applies.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property DisplayStyle As ToolTipDisplayStyle
            Get
                ' DisplayStyle reads back Default for every style except BalloonTip, because only
                ' the ToolTip's balloon flag is kept in this stub; the Infragistics property
                ' returns the style that was set.
                Return If(_toolTip.IsBalloon, ToolTipDisplayStyle.BalloonTip, ToolTipDisplayStyle.Default)
            End Get
            Set(value As ToolTipDisplayStyle)
                _toolTip.IsBalloon = value = ToolTipDisplayStyle.BalloonTip
            End Set
        End Property
        Public Property AutoPopDelay As Integer
            Get
                Return _toolTip.AutoPopDelay
            End Get
            Set(value As Integer)
                _toolTip.AutoPopDelay = value
            End Set
        End Property
        Public Property InitialDelay As Integer
            Get
                Return _toolTip.InitialDelay
            End Get
            Set(value As Integer)
                _toolTip.InitialDelay = value
            End Set
        End Property

        Public Sub SetUltraToolTip(ctl As Control, info As UltraToolTipInfo)
            If ctl Is Nothing Then Return
            Dim old As UltraToolTipInfo = Nothing
            If _infos.TryGetValue(ctl, old) Then RemoveHandler old.Changed, AddressOf Info_Changed
            If info Is Nothing Then
                _infos.Remove(ctl)
            Else
                _infos(ctl) = info
                AddHandler info.Changed, AddressOf Info_Changed
            End If
            Show(ctl)
        End Sub

        Public Function GetUltraToolTip(ctl As Control) As UltraToolTipInfo
            Dim info As UltraToolTipInfo = Nothing
            If Not _infos.TryGetValue(ctl, info) Then
                info = New UltraToolTipInfo
                SetUltraToolTip(ctl, info)
            End If
            Return info
        End Function

        Private Sub Show(ctl As Control)
            Dim info As UltraToolTipInfo = Nothing
            _infos.TryGetValue(ctl, info)
            Dim shown As Boolean = info IsNot Nothing AndAlso info.Enabled <> DefaultableBoolean.False AndAlso Not String.IsNullOrEmpty(info.ToolTipText)
            _toolTip.SetToolTip(ctl, If(shown, info.ToolTipText, Nothing))
        End Sub

        Private Sub Info_Changed(sender As Object, e As EventArgs)
            For Each kv In _infos.Where(Function(p) p.Value Is sender).ToList()
                Show(kv.Key)
            Next
        End Sub

        Private Sub ToolTip_Popup(sender As Object, e As PopupEventArgs)
            Dim info As UltraToolTipInfo = Nothing
            If e.AssociatedControl IsNot Nothing AndAlso _infos.TryGetValue(e.AssociatedControl, info) Then _toolTip.ToolTipTitle = If(info.ToolTipTitle, "")
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _toolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
