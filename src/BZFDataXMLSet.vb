''' <summary>
''' The exercise data that BZFTrainer_Load reads from the XMLDatei files. The form reads the
''' columns by index: in Antwort and Bodenstelle column 0 is the sound token, 1 the German and 2
''' the English text; the runway tables hold runway, holding point, taxiways and the runways to
''' hold short of.
''' </summary>
Public Class BZFDataXMLSet
    Inherits DataSet

    Public ReadOnly Antwort As DataTable = Tabelle("Antwort", "Dateiname", "Deutsch", "English")
    Public ReadOnly Bodenstelle As DataTable = Tabelle("Bodenstelle", "Dateiname", "Deutsch", "English")
    Public ReadOnly KBRunwaysStart As DataTable = Tabelle("KBRunwaysStart", "Bahn", "Haltepunkt", "Rollwege", "Kreuzen")
    Public ReadOnly KBRunwaysLandung As DataTable = Tabelle("KBRunwaysLandung", "Bahn", "Haltepunkt", "Rollwege", "Kreuzen")
    Public ReadOnly Zufall As DataTable = Tabelle("Zufall", "Begriff")

    Private Function Tabelle(ByVal name As String, ByVal ParamArray spalten() As String) As DataTable
        Tabelle = Tables.Add(name)
        For Each spalte As String In spalten
            Tabelle.Columns.Add(spalte)
        Next
    End Function
End Class
