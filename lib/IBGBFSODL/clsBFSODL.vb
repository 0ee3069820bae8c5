Imports System.Data
Imports System.IO
Imports Newtonsoft.Json

''' <summary>
''' Ortsdosisleistung des BfS (WFS-Layer opendata:odlinfo_odl_1h_latest als GeoJSON).
''' </summary>
Public Class clsBFSODL

    ''' <summary>Fortschritt beim Einlesen in Prozent (0 bis 100).</summary>
    Public Event Progress(lPercent As Integer)

    ''' <summary>
    ''' Liest die gespeicherte GeoJSON-Datei in eine Tabelle, eine Zeile je Messstelle, nach Ort
    ''' sortiert: Ort, Wert (DBNull ohne Messwert), Einheit, Messende.
    ''' </summary>
    Public Function ReadODLData(ByVal sFile As String) As DataTable
        Dim dtODL As New DataTable
        ' The whole file is read into memory and deserialized in one pass, and the date properties
        ' go through clsLocalTimeConverter as they are read.
        Dim oJSON As clsBFSJSON = JsonConvert.DeserializeObject(Of clsBFSJSON)(File.ReadAllText(sFile))
        Dim i As Integer = 0

        dtODL.Columns.Add("Ort", GetType(String))
        dtODL.Columns.Add("Wert", GetType(Double))
        dtODL.Columns.Add("Einheit", GetType(String))
        dtODL.Columns.Add("Messende", GetType(Date))

        RaiseEvent Progress(0)
        For Each oFeature As clsBFSJSONFeature In oJSON.features
            With oFeature.properties
                ' A missing reading or end time becomes DBNull, because the typed Double and Date
                ' columns do not accept Nothing. CObj gives both branches of If the common type
                ' Object.
                dtODL.Rows.Add(.name, If(.value.HasValue, CObj(.value.Value), DBNull.Value), .unit,
                               If(.end_measure.HasValue, CObj(.end_measure.Value), DBNull.Value))
            End With
            i += 1
            ' Integer division keeps the percentage whole and reaches exactly 100 on the last
            ' feature. For example, the 3rd of 7 features gives 300 \ 7 = 42.
            RaiseEvent Progress(i * 100 \ oJSON.features.Count)
        Next
        ' Sorting the default view and copying it with ToTable returns a new table whose rows are
        ' stored in Ort order, not just a sorted view of the old one.
        dtODL.DefaultView.Sort = "Ort"
        Return dtODL.DefaultView.ToTable()
    End Function

End Class

''' <summary>GeoJSON-FeatureCollection des Dienstes.</summary>
Public Class clsBFSJSON
    <JsonConverter(GetType(clsLocalTimeConverter))>
    Public Property timestamp As Date
    Public Property features As New List(Of clsBFSJSONFeature)
End Class

Public Class clsBFSJSONFeature
    Public Property geometry As clsBFSJSONGeometry
    Public Property properties As clsBFSJSONProperties
End Class

Public Class clsBFSJSONGeometry
    ''' <summary>[Länge, Breite]</summary>
    Public Property coordinates As Double()
End Class

Public Class clsBFSJSONProperties
    Public Property plz As String
    Public Property name As String
    Public Property site_status_text As String
    Public Property height_above_sea As Double?
    <JsonConverter(GetType(clsLocalTimeConverter))>
    Public Property start_measure As Date?
    <JsonConverter(GetType(clsLocalTimeConverter))>
    Public Property end_measure As Date?
    ''' <summary>
    ''' These readings are nullable, so a null or absent JSON value stays Nothing instead of
    ''' becoming 0.
    ''' </summary>
    Public Property value As Double?
    Public Property value_cosmic As Double?
    Public Property value_terrestrial As Double?
    Public Property unit As String
    Public Property validated As Integer?
    Public Property nuclide As String
    Public Property duration As String
End Class

''' <summary>Der Dienst liefert UTC-Zeiten; gelesen werden sie als Ortszeit.</summary>
Friend Class clsLocalTimeConverter
    Inherits JsonConverter

    ''' <summary>
    ''' Returning True for every type does no harm here, because in this file the converter is
    ''' attached only by attribute, and only to Date members.
    ''' </summary>
    Public Overrides Function CanConvert(objectType As Type) As Boolean
        Return True
    End Function

    Public Overrides Function ReadJson(reader As JsonReader, objectType As Type, existingValue As Object, serializer As JsonSerializer) As Object
        ' A JSON null gives Nothing, which leaves a Date? property empty.
        If reader.Value Is Nothing Then Return Nothing
        ' ToLocalTime shifts a UTC time into the machine's time zone. For example, 12:00 UTC
        ' becomes 14:00 on a machine at UTC+2.
        Return CDate(reader.Value).ToLocalTime()
    End Function

    Public Overrides Sub WriteJson(writer As JsonWriter, value As Object, serializer As JsonSerializer)
        ' Writing passes the value through unchanged, so there is no conversion back to UTC.
        writer.WriteValue(value)
    End Sub
End Class
