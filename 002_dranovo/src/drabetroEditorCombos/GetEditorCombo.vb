Namespace drabetroEditorCombos
''' <summary>
''' Auswahllisten für Grid-Spalten (EditorComponent, UltraDropDown): die Zelle speichert den
''' Schlüssel und zeigt den Text nach dem vom Benutzer gewählten Format (Spalten SK bzw. KS).
''' </summary>
Public Module GetEditorCombo

    ''' <summary>Sachkonten: Wert ist StmKasseSK.ID (Spalte Konto der Buchungen), Anzeige SK</summary>
    Public Function SachKonten() As Infragistics.Win.UltraWinGrid.UltraDropDown
        Try
            Return NewEditorCombo(STG.cdCashBox.Tables.StmKasseSK.ToView("", "Konto"), "ID", "SK")
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Sachkonten")
            Return Nothing
        End Try
    End Function

    ''' <summary>Kostenstellen: Wert ist KS.Nummer (Spalte KS der Buchungen), Anzeige KS</summary>
    Public Function CostCenter() As Infragistics.Win.UltraWinGrid.UltraDropDown
        Try
            Return NewEditorCombo(STG.cdCashBox.Tables.CostCenter.ToView("", "Nummer"), "Nummer", "KS")
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Kostenstellen")
            Return Nothing
        End Try
    End Function

    Private Function NewEditorCombo(ByVal Source As DataView, ByVal ValueColumn As String, ByVal DisplayColumn As String) As Infragistics.Win.UltraWinGrid.UltraDropDown
        Try
            Dim cbo As New Infragistics.Win.UltraWinGrid.UltraDropDown
            With cbo
                .ValueMember = ValueColumn
                .DisplayMember = DisplayColumn
                .DataSource = Source
            End With
            Return cbo
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Auswahlliste")
            Return Nothing
        End Try
    End Function

End Module
End Namespace
