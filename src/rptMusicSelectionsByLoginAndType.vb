''' <summary>
''' The report of a user's Memory or NotifyMe! selections: parameter LoginID is the part of the
''' login before "@", parameter SelectionType "Memory" or "Notify_Me".
''' </summary>
Public Class rptMusicSelectionsByLoginAndType
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        Dim schema As New MusicSelectionsByLoginAndType
        With schema
            Title = "Music Selections"
            RecordTable = .xmodUserSelections.TableName
            Links.Add({Field(.xmodUserSelections.SELECTION_TYPE_IDColumn), Field(.xmodSelectionTypes.SELECTION_TYPE_IDColumn)})
            Fields.Add({"Selection", Field(.xmodSelectionTypes.SELECTION_TYPE_NAMEColumn)})
            Fields.Add({"Artist", Field(.xmodUserSelections.ARTIST_NAMEColumn)})
            Fields.Add({"Song", Field(.xmodUserSelections.SONG_TITLEColumn)})
            Fields.Add({"Album", Field(.xmodUserSelections.ALBUM_TITLEColumn)})
            RecordSelection = "[" & Field(.xmodUserSelections.LOGIN_IDColumn) & "] LIKE '{?LoginID}@*' AND [" & _
                              Field(.xmodSelectionTypes.SELECTION_TYPE_NAMEColumn) & "] = '{?SelectionType}'"
            SortOrder = "[" & Field(.xmodUserSelections.ARTIST_NAMEColumn) & "], [" & Field(.xmodUserSelections.SONG_TITLEColumn) & "]"
        End With
    End Sub

End Class
