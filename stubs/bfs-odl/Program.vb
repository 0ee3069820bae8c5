' Stand-in for the BfS open-data web service (https://www.imis.bfs.de/ogc/opendata/ows), which can't be
' reached here: answers the WFS GetFeature request for opendata:odlinfo_odl_1h_latest with
' outputFormat=application/json by a GeoJSON FeatureCollection built from Messstellen.txt, every other
' request with HTTP 400. Listens on this machine only.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json.Linq

Module Program

    ''' <summary>bfs-odl.exe [Port], Vorgabe 8086.</summary>
    Sub Main(ByVal sArgs() As String)
        Dim lPort As Integer = If(sArgs.Length > 0, CInt(sArgs(0)), 8086)
        Dim oListener As New HttpListener

        oListener.Prefixes.Add("http://127.0.0.1:" & lPort & "/")
        oListener.Prefixes.Add("http://localhost:" & lPort & "/")
        oListener.Start()
        Console.WriteLine("BfS-ODL-Ersatzdienst bereit: http://localhost:" & lPort & "/ogc/opendata/ows")

        Do
            Dim oContext As HttpListenerContext = oListener.GetContext()
            Try
                Answer(oContext)
            Catch ex As Exception
                Console.WriteLine("Fehler: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal oContext As HttpListenerContext)
        Dim oQuery = oContext.Request.QueryString
        Dim sText As String
        Dim aBytes() As Byte

        With oContext.Response
            ' Only GetFeature for this one type name with exactly application/json as the output
            ' format gets data; any other request, including the GetCapabilities request that
            ' every WFS server answers, gets HTTP 400 here.
            If oContext.Request.Url.AbsolutePath.EndsWith("/ows") AndAlso
               String.Equals(oQuery("request"), "GetFeature", StringComparison.OrdinalIgnoreCase) AndAlso
               oQuery("typeName") = "opendata:odlinfo_odl_1h_latest" AndAlso
               oQuery("outputFormat") = "application/json" Then
                sText = FeatureCollection()
                .ContentType = "application/json;charset=UTF-8"
            Else
                sText = "Unbekannte Anfrage: " & oContext.Request.RawUrl
                .StatusCode = 400
                .ContentType = "text/plain;charset=UTF-8"
            End If
            Console.WriteLine(oContext.Request.RawUrl & " -> " & .StatusCode)

            aBytes = New UTF8Encoding(False).GetBytes(sText)
            .KeepAlive = False
            .ContentLength64 = aBytes.Length
            .OutputStream.Write(aBytes, 0, aBytes.Length)
            .Close()
        End With
    End Sub

    ''' <summary>Eine Feature je Zeile von Messstellen.txt; leere Werte werden null.</summary>
    Private Function FeatureCollection() As String
        Dim sFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Messstellen.txt")
        Dim oFeatures As New JArray

        For Each sLine As String In File.ReadAllLines(sFile, Encoding.UTF8)
            If sLine.Trim = "" OrElse sLine.StartsWith("#") Then Continue For
            Dim s() As String = sLine.Split(";"c)
            oFeatures.Add(New JObject(
                New JProperty("type", "Feature"),
                New JProperty("id", "odlinfo_odl_1h_latest." & s(0)),
                New JProperty("geometry", New JObject(New JProperty("type", "Point"),
                                                      New JProperty("coordinates", New JArray(Number(s(3)), Number(s(4)))))),
                New JProperty("geometry_name", "geom"),
                New JProperty("properties", New JObject(
                    New JProperty("id", s(0)),
                    New JProperty("plz", s(1)),
                    New JProperty("name", s(2)),
                    New JProperty("site_status_text", s(12)),
                    New JProperty("height_above_sea", Number(s(5))),
                    New JProperty("start_measure", s(6)),
                    New JProperty("end_measure", s(7)),
                    New JProperty("value", Number(s(8))),
                    New JProperty("value_cosmic", Number(s(10))),
                    New JProperty("value_terrestrial", Number(s(9))),
                    New JProperty("unit", s(11)),
                    New JProperty("validated", 1),
                    New JProperty("nuclide", "Gamma-ODL-Brutto"),
                    New JProperty("duration", "1h")))))
        Next

        Return New JObject(New JProperty("type", "FeatureCollection"),
                           New JProperty("features", oFeatures),
                           New JProperty("totalFeatures", oFeatures.Count),
                           New JProperty("numberMatched", oFeatures.Count),
                           New JProperty("numberReturned", oFeatures.Count),
                           New JProperty("timeStamp", Date.UtcNow.ToString("yyyy-MM-ddTHH:mm:ss.fffZ", CultureInfo.InvariantCulture)),
                           New JProperty("crs", New JObject(New JProperty("type", "name"),
                                                            New JProperty("properties", New JObject(New JProperty("name", "urn:ogc:def:crs:EPSG::4326")))))).ToString(Newtonsoft.Json.Formatting.None)
    End Function

    Private Function Number(ByVal sText As String) As JValue
        If sText = "" Then Return JValue.CreateNull()
        Return New JValue(Double.Parse(sText, CultureInfo.InvariantCulture))
    End Function

End Module
