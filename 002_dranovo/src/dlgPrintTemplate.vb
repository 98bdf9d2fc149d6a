' A dialog that loads the settings of a print template from a PrintOut.TemplateMembers value into
' its controls. The caller reads those controls back after the dialog closes. The constructor
' fills one of two disjoint control sets, chosen by UseTableAdd. The account and cost-center
' format panels show only for Journal templates. Errors are reported through msgDRABETRO instead
' of being rethrown.
Imports dranovo.drabetroShared.StringResources

Public Class dlgPrintTemplate
    ''' <summary>
    ''' Initialisiert den Dialog mit den Werten aus der Template-Struktur
    ''' e:TemplateMembers, siehe PrintOut
    ''' </summary>
    Public Sub New(ByVal e As PrintOut.TemplateMembers, ByVal TemplateType As PrintOut.TypeTemplate, Optional ByVal UseTableAdd As Boolean = False)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' With UseTableAdd, only the extra settings on the second tab are filled; otherwise
            ' only the zero-value, currency and format controls are filled. The controls of the
            ' other mode keep their designer defaults.
            If UseTableAdd Then
                ' für diese Druckvorlage gibt es zusätzliche Einstellungen
                UltraTabControl1.Tabs(1).Selected = True

                UltraOptionJournal.Value = e.SeparateInOut
                UltraCheckTAX.Checked = e.ListTax
                UltraCheckSK.Checked = e.ListAccount
                UltraCheckCostCenter.Checked = e.ListCostCenter
                UltraCheckNewSum.Checked = e.ListNewSum

            Else
                UltraCheckZeroValue.Checked = e.HideZeroValues

                ' An empty or missing extension leaves the combo at its designer default rather
                ' than selecting a blank value.
                If Not String.IsNullOrEmpty(e.CurrencyExtension) Then
                    UltraComboCurrencyExt.Value = e.CurrencyExtension
                End If

                ' Each format panel is enabled only when its list option is on, so its format can
                ' be changed only when that data is printed.
                If TemplateType = PrintOut.TypeTemplate.Journal Then
                    PanPrintAccountData.Enabled = e.ListAccount
                    PanPrintCostCenter.Enabled = e.ListCostCenter
                    With UltraComboAccount
                        .DataSource = PrintFormatAccountColumns
                        .Value = PrintFormatAccountColumns(e.PrintFormatAccount)
                    End With
                    With UltraComboCostCenter
                        .DataSource = PrintFormatAccountColumns
                        .Value = PrintFormatAccountColumns(e.PrintFormatCostCenter)
                    End With
                Else
                    PanPrintAccountData.Visible = False
                    PanPrintCostCenter.Visible = False
                End If

            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub UltraOptionJournal_ValueChanged(sender As Object, e As EventArgs) Handles UltraOptionJournal.ValueChanged
        Try
            ' New sums are allowed only for the first journal option; switching to any other
            ' option also unchecks the box, so a hidden true value cannot be read back.
            If UltraOptionJournal.CheckedIndex = 0 Then
                UltraCheckNewSum.Enabled = True
            Else
                UltraCheckNewSum.Enabled = False
                UltraCheckNewSum.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' Setting DialogResult on a modal form closes it and tells the caller to read the
            ' chosen settings.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Try
            ' Closing a modal dialog without setting DialogResult returns Cancel to the caller.
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both format combos share this layout: columns fill the width, with no headers and no row
    ''' selectors.
    ''' </summary>
    Private Sub UltraComboAccount_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraComboAccount.InitializeLayout, UltraComboCostCenter.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Bands(0).ColHeadersVisible = False
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property CurrencyExtensionString As String
        Get
            Try
                ' The "Ohne" entry maps to an empty string, matching the constructor, which treats
                ' an empty extension as none. A Nothing Value throws here and also ends up as an
                ' empty string.
                If UltraComboCurrencyExt.Value.ToString = "Ohne" Then
                    Return String.Empty
                Else
                    Return UltraComboCurrencyExt.Value.ToString
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    Private Sub dlgPrintTemplate_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Try
            ' Pressing F1 on the dialog opens the help through ShowMyHelp.
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
