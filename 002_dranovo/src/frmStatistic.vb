Imports System.Collections.ObjectModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Statistik-Fenster (nur eine Instanz, STG.StatisticAnalyzer). Zeigt die Monatswerte eines Jahres oder die
''' Jahreswerte von 5 oder 10 Jahren der im dlgStatisticSelector gewählten Jahre, Kassenbücher, Sachkonten oder
''' Kostenstellen als Tabelle und Diagramm (templateUltraChart); beim Öffnen Einnahmen, Ausgaben und Saldo des
''' gewählten Kassenbuchs. Gedruckt wird über die Statistik-Vorlage (PrintOut.PrintFunctions.PrintStatistic).
''' </summary>
Public Class frmStatistic

    ''' <summary>Art der Statistik</summary>
    Public Enum TypeStatistic
        ''' <summary>Jahre im Vergleich</summary>
        Years
        ''' <summary>Kassenbücher im Vergleich</summary>
        CashBoxes
        ''' <summary>Sachkonten im Vergleich</summary>
        Account
        ''' <summary>Kostenstellen im Vergleich</summary>
        CostCenter
    End Enum

    ''' <summary>
    ''' Created on Load and again in each SelectStatistic. RefreshStatistic and the subject dialog
    ''' in SelectSubject use whichever instance was created last.
    ''' </summary>
    Private SO As StatisticOperator
    ''' <summary>
    ''' The "data" and "range" toolbar cases and year navigation only set SP and do not refresh
    ''' directly. The table and chart are redrawn from the ParameterChanged handler.
    ''' </summary>
    Private WithEvents SP As New StatisticParameter
    ''' <summary>
    ''' ShowBookingData and SelectStatistic fill only the id and label rows. RefreshStatistic sets
    ''' the value columns and fills them on every refresh.
    ''' </summary>
    Private SDT As StatisticDataTable
    ''' <summary>Die gezeigte Statistik; Nothing zeigt Einnahmen, Ausgaben und Saldo (RefreshBookingData).</summary>
    Private TP As TypeStatistic? = Nothing
    ''' <summary>Diagramm-Einstellungen (SaveToByte) je Statistik, solange das Fenster offen ist.</summary>
    Private ChartSettings As New Dictionary(Of String, Byte())

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub frmStatistic_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            SO = New StatisticOperator
            ' showInThousand starts False here. The current value is passed on to PrintStatistic.
            templateUltraChart1.initialChartSettings(True, "Keine Werte vorhanden")
            templateUltraChart1.showInThousand = False
            ' Ohne Steuer gibt es keine Nettowerte (UST/VST sind leer).
            UltraToolbarsManager1.Tools("brutto").SharedProps.Visible = CFG.App.KasseUseTax
            ShowBookingData()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub frmStatistic_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Beim nächsten Aufruf wird ein neues Fenster erzeugt.
            STG.StatisticAnalyzer = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.SharedProps.Category
                Case "statistic"
                    ' The tool key must match a TypeStatistic member name exactly, otherwise
                    ' Enum.Parse throws and the catch below reports the message.
                    SelectStatistic(CType([Enum].Parse(GetType(TypeStatistic), e.Tool.Key), TypeStatistic))
                Case "data"
                    ' Same rule as above: the key must be a TypeCashBoxData member name.
                    SP.TypeData = CType([Enum].Parse(GetType(StatisticParameter.TypeCashBoxData), e.Tool.Key), StatisticParameter.TypeCashBoxData)
                Case "range"
                    SP.SetDateRangeParameter(e.Tool.Key)
                Case "subject"
                    SelectSubject(e.Tool.Key)
                Case Else
                    Select Case e.Tool.Key
                        Case "bookings" : ShowBookingData()
                        Case "yearback" : SP.YearNavigate(-1)
                        Case "yearnext" : SP.YearNavigate(1)
                        ' The "brutto" state button is not stored anywhere; RefreshStatistic reads
                        ' its Checked state directly.
                        Case "brutto" : RefreshStatistic()
                        ' Assumes the "thousand" tool is a StateButtonTool; the cast throws for
                        ' any other tool type.
                        Case "thousand" : templateUltraChart1.showInThousand = CType(e.Tool, StateButtonTool).Checked
                        Case "print" : PrintStatistic()
                        Case "Schliessen" : Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SP_ParameterChanged(sender As Object, e As System.EventArgs) Handles SP.ParameterChanged
        Try
            RefreshStatistic()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Einnahmen, Ausgaben und Saldo des gewählten Kassenbuchs (Zeilen 0 bis 2 für RefreshBookingData).</summary>
    Private Sub ShowBookingData()
        Try
            Dim T As New StatisticDataTable(GetType(Integer))
            T.Table.Rows.Add(0, "Einnahmen")
            T.Table.Rows.Add(1, "Ausgaben")
            T.Table.Rows.Add(2, "Saldo")
            ' Passing Nothing as the type sets TP to Nothing, which routes RefreshStatistic to
            ' RefreshBookingData and ViewKey to "bookings".
            SetStatistic(Nothing, T)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Lässt im dlgStatisticSelector die Jahre, Kassenbücher, Sachkonten oder Kostenstellen wählen und zeigt
    ''' sie; ohne Auswahl (Abbrechen) bleibt die bisherige Statistik.
    ''' </summary>
    Private Sub SelectStatistic(ByVal NewType As TypeStatistic)
        Try
            ' Konten und Kostenstellen des aktuell gewählten Kassenbuchs
            SO = New StatisticOperator
            Dim dlg As dlgStatisticSelector
            If NewType = TypeStatistic.Account Then
                dlg = New dlgStatisticSelector(NewType, SO.TableDistinctAccounts)
            ElseIf NewType = TypeStatistic.CostCenter Then
                dlg = New dlgStatisticSelector(NewType, SO.TableDistinctCostCenter)
            Else
                dlg = New dlgStatisticSelector(NewType)
            End If
            Using dlg
                ' The selected rows are read inside the Using block, because the dialog and its
                ' grid are disposed when the block ends.
                If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                ' Spalte id: Jahr, Kassenbuch-ID, Sachkonto-ID (Konto) oder Kostenstellen-Nummer (KS); die
                ' Wertespalten (Monate oder Jahre) stellt RefreshStatistic ein.
                Dim T As StatisticDataTable
                ' The id column type follows the kind of id added below: Integer for years, String
                ' for cost-center numbers, Long for cash books and accounts.
                If NewType = TypeStatistic.Years Then
                    T = New StatisticDataTable(GetType(Integer))
                ElseIf NewType = TypeStatistic.CostCenter Then
                    T = New StatisticDataTable(GetType(String))
                Else
                    T = New StatisticDataTable(GetType(Long))
                End If
                For Each rw As UltraGridRow In ChosenRows(dlg)
                    Select Case NewType
                        Case TypeStatistic.Years
                            ' For years the label is the year as text. RangeCaption joins these
                            ' labels, e.g. rows 2022 and 2023 give "2022, 2023".
                            T.Table.Rows.Add(rw.Cells("Jahr").Value, CStr(rw.Cells("Jahr").Value))
                        Case TypeStatistic.CashBoxes
                            T.Table.Rows.Add(rw.Cells("id").Value, rw.Cells("Bezeichnung").Value)
                        Case TypeStatistic.Account
                            T.Table.Rows.Add(rw.Cells("id").Value, RowCaption(rw))
                        Case TypeStatistic.CostCenter
                            T.Table.Rows.Add(rw.Cells("Nummer").Value, RowCaption(rw))
                    End Select
                Next
                ' An empty selection still switches the view, showing an empty table; only Cancel
                ' keeps the previous statistic.
                SetStatistic(NewType, T)
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
        End Try
    End Sub

    ''' <summary>Alle Zeilen (cmdAll), sonst die markierten, sonst die aktive Zeile des Auswahldialogs.</summary>
    Private Function ChosenRows(ByVal dlg As dlgStatisticSelector) As List(Of UltraGridRow)
        Dim L As New List(Of UltraGridRow)
        With dlg.UltraGrid1
            ' AllRowsSelected takes precedence over any marked rows. If nothing is marked and
            ' there is no active row, an empty list is returned.
            If dlg.AllRowsSelected Then
                For Each rw As UltraGridRow In .Rows
                    L.Add(rw)
                Next
            ElseIf .Selected.Rows.Count > 0 Then
                For Each rw As UltraGridRow In .Selected.Rows
                    L.Add(rw)
                Next
            ElseIf Not IsNothing(.ActiveRow) Then
                L.Add(.ActiveRow)
            End If
        End With
        Return L
    End Function

    ''' <summary>"Nummer Bezeichnung" eines Sachkontos oder einer Kostenstelle</summary>
    Private Function RowCaption(ByVal rw As UltraGridRow) As String
        ' Trim drops the separating space when one part is empty, e.g. an empty Nummer with
        ' Bezeichnung "Miete" gives "Miete".
        Return Trim(rw.Cells("Nummer").Value.ToString & " " & rw.Cells("Bezeichnung").Value.ToString)
    End Function

    ''' <summary>Bezug des Jahresvergleichs: das Kassenbuch, ein Sachkonto oder eine Kostenstelle.</summary>
    Private Sub SelectSubject(ByVal Key As String)
        Try
            If Key = "subjectCBX" Then
                SP.Subject = StatisticParameter.TypeStatisticSubject.CashBoxData
                RefreshStatistic()
                Exit Sub
            End If
            ' Every key other than "subjectCBX" and "subjectSK" is treated as a cost-center
            ' subject.
            Dim IsAccount As Boolean = Key = "subjectSK"
            Using dlg As New dlgStatisticSelector(If(IsAccount, TypeStatistic.Account, TypeStatistic.CostCenter),
                                                  If(IsAccount, SO.TableDistinctAccounts, SO.TableDistinctCostCenter))
                If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                Dim rows As List(Of UltraGridRow) = ChosenRows(dlg)
                ' An empty selection leaves the subject unchanged. Unlike SelectStatistic, this
                ' does not switch to an empty view.
                If rows.Count = 0 Then Exit Sub
                ' Es gilt die erste gewählte Zeile.
                If IsAccount Then
                    ' The id is converted with CLng to match the Long ids used for accounts in
                    ' SelectStatistic.
                    SP.SelectAccount(CLng(rows(0).Cells("id").Value), RowCaption(rows(0)))
                Else
                    SP.SelectCostCenter(rows(0).Cells("Nummer").Value.ToString, RowCaption(rows(0)))
                End If
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
        End Try
    End Sub

    ''' <summary>Wechselt die Statistik; die Diagramm-Einstellungen bleiben je Statistik erhalten.</summary>
    Private Sub SetStatistic(ByVal NewType As TypeStatistic?, ByVal T As StatisticDataTable)
        Try
            ' The outgoing view's chart settings are saved before TP changes, because ViewKey is
            ' derived from TP. Saving after the assignment would file them under the new view. On
            ' the first call SDT is still Nothing, so nothing is saved. Example: switching from
            ' the opening view to Years saves under "bookings". Because "Years" has no entry yet,
            ' the default chart type for IsYears is chosen.
            If Not IsNothing(SDT) Then ChartSettings(ViewKey) = templateUltraChart1.SaveToByte
            TP = NewType
            SDT = T
            If ChartSettings.ContainsKey(ViewKey) Then
                templateUltraChart1.LoadFromByte(ChartSettings(ViewKey))
            ElseIf IsYears Then
                ' Jahre Monat für Monat: Linien; sonst Säulen
                templateUltraChart1.SetChartType(CType(3, Infragistics.UltraChart.Shared.Styles.ChartType))
            Else
                templateUltraChart1.SetChartType(CType(0, Infragistics.UltraChart.Shared.Styles.ChartType))
            End If
            RefreshStatistic()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
        End Try
    End Sub

    ''' <summary>Liest die Werte neu und zeigt sie in Tabelle und Diagramm.</summary>
    Private Sub RefreshStatistic()
        Try
            ' Without a table there are no rows to fill, so parameter changes before the first
            ' view are ignored.
            If IsNothing(SDT) Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            ' Der Jahresvergleich zeigt immer die 12 Monate der gewählten Jahre.
            If IsYears OrElse SP.TypeDataRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                SDT.SetRangeMonths()
            Else
                ' Otherwise the table shows one column per year, with the count taken from
                ' SP.YearsRangeCount.
                SDT.SetRangeYears(CInt(SP.YearsRangeCount))
            End If
            ' Without tax configured, gross values are always used and the hidden "brutto" button
            ' is ignored. With tax, its checked state decides.
            Dim Brutto As Boolean = Not CFG.App.KasseUseTax OrElse CType(UltraToolbarsManager1.Tools("brutto"), StateButtonTool).Checked
            If Not TP.HasValue Then
                SO.RefreshBookingData(SDT.Table, Brutto, SP)
            Else
                Select Case TP.Value
                    Case TypeStatistic.Years : SO.RefreshYearsData(SDT.Table, Brutto, SP)
                    Case TypeStatistic.CashBoxes : SO.RefreshCashBoxesData(SDT.Table, Brutto, SP)
                    Case TypeStatistic.Account : SO.RefreshAccountData(SDT.Table, Brutto, SP)
                    Case TypeStatistic.CostCenter : SO.RefreshCostCenterData(SDT.Table, Brutto, SP)
                End Select
            End If

            ' The view is read-only so the grid cannot change the table that is also charted and
            ' printed.
            Dim DV As New DataView(SDT.Table)
            With DV
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = DV
            Dim RowLabels As New Collection(Of String)
            ' Labels are collected in table row order, the same order as the rows of the view
            ' passed to the chart.
            For Each rw As DataRow In SDT.Table.Rows
                RowLabels.Add(rw("Bezeichnung").ToString)
            Next
            templateUltraChart1.showChart(DV, RowLabels, StatisticCaption() & " " & RangeCaption())

            With UltraToolbarsManager1.Tools
                .Item("yearrange").SharedProps.Caption = RangeCaption()
                ' Einnahmen/Ausgaben/Saldo gelten nicht für Sachkonten (immer Saldo).
                Dim UsesTypeData As Boolean = TP.HasValue AndAlso TP.Value <> TypeStatistic.Account AndAlso
                    Not (IsYears AndAlso SP.Subject = StatisticParameter.TypeStatisticSubject.AccountData)
                For Each k As String In {"PayIn", "PayOut", "Saldo"}
                    .Item(k).SharedProps.Enabled = UsesTypeData
                Next
                ' In the year comparison the range is fixed to the months of the chosen years, so
                ' range and year-navigation tools are disabled there.
                For Each k As String In {"show12", "show5", "show10", "yearback", "yearnext"}
                    .Item(k).SharedProps.Enabled = Not IsYears
                Next
                .Item("subject").SharedProps.Enabled = IsYears
            End With
            Me.Text = "Statistik - " & StatisticCaption()
            ' The cursor is reset on both the normal and the error path, so a failed refresh does
            ' not leave the wait cursor showing.
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            IGGrid.GridFunctions.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, False)
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                IGGrid.GridFunctions.standardCellFormat(col, False)
                If col.Key = "id" Then col.Hidden = True
                ' The header of the label column follows the current view, e.g. "Kasse" for the
                ' cash-book comparison.
                If col.Key = "Bezeichnung" Then col.Header.Caption = FirstColumnCaption()
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout Statistik")
        End Try
    End Sub

    ''' <summary>Tabelle und Diagramm in die Statistik-Vorlage (CFG.App.PrintTemplateStatistic)</summary>
    Private Sub PrintStatistic()
        Try
            If IsNothing(SDT) Then Exit Sub
                        ' The current showInThousand setting and the chart image are passed on to
                        ' the print template. The image is Nothing when GetImagePNG cannot produce
                        ' one.
                        PrintOut.PrintFunctions.PrintStatistic(StatisticCaption, RangeCaption, SDT.Table, templateUltraChart1.showInThousand,
                                                   1, FirstColumnCaption, , templateUltraChart1.GetImagePNG)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik drucken")
        End Try
    End Sub

    Private ReadOnly Property IsYears As Boolean
        Get
            ' False for the opening bookings view, where TP is Nothing.
            Return TP.HasValue AndAlso TP.Value = TypeStatistic.Years
        End Get
    End Property

    Private ReadOnly Property ViewKey As String
        Get
            ' The key under which ChartSettings stores each view: the enum member name, or
            ' "bookings" for the opening view.
            Return If(TP.HasValue, TP.Value.ToString, "bookings")
        End Get
    End Property

    Private Function FirstColumnCaption() As String
        If Not TP.HasValue Then Return "Buchungen"
        Select Case TP.Value
            Case TypeStatistic.Years : Return "Jahr"
            Case TypeStatistic.CashBoxes : Return "Kasse"
            Case TypeStatistic.Account : Return "Konto"
            Case Else : Return "Kostenstelle"
        End Select
    End Function

    Private Function StatisticCaption() As String
        If Not TP.HasValue Then Return "Einnahmen und Ausgaben: " & cdCashBox.SelectedCashBoxCaption
        Select Case TP.Value
            Case TypeStatistic.Years
                ' With an account subject the caption always ends in "Saldo", because the
                ' payment-type tools are disabled in that case.
                If SP.Subject = StatisticParameter.TypeStatisticSubject.AccountData Then
                    Return StatisticName(TP.Value) & ": " & SP.SubjectCaption & " - Saldo"
                End If
                Return StatisticName(TP.Value) & ": " & SP.SubjectCaption & " - " & SP.TypeDataToString
            Case TypeStatistic.Account
                Return StatisticName(TP.Value) & ": Saldo"
            Case Else
                Return StatisticName(TP.Value) & ": " & SP.TypeDataToString
        End Select
    End Function

    ''' <summary>Die gewählten Jahre im Jahresvergleich, sonst das Jahr oder die Jahre von StatisticParameter</summary>
    Private Function RangeCaption() As String
        ' In the year comparison SDT is always set, since TP only becomes Years together with SDT
        ' in SetStatistic.
        If IsYears Then Return String.Join(", ", SDT.Table.Rows.Cast(Of DataRow).Select(Function(r) r("Bezeichnung").ToString))
        Return CStr(SP.YearsRangeToString)
    End Function

End Class
