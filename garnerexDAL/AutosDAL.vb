Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports garnerex.VO

''' <summary>
''' Reads a vehicle version's codes (one row per insurer or attribute, keyed by an ID prefix such
''' as "QUA" or "USO") from the database, the local source PolizaDAO uses when the Serie setting is
''' not "x".
''' </summary>
Public Class AutosDAL
    Public Shared Function GellCveAmis(VersionID As Long, strConnection As String) As List(Of CveAmisVO)
        Dim Lista As New List(Of CveAmisVO)
        Using cnn As New SqlConnection(strConnection)
            Dim cmd As New SqlCommand("SELECT ID, Cve FROM CveAmis WHERE VersionID = @VersionID", cnn)
            cmd.Parameters.AddWithValue("@VersionID", VersionID)
            cnn.Open()
            Using dr = cmd.ExecuteReader()
                While dr.Read()
                    Lista.Add(New CveAmisVO With {.ID = dr("ID").ToString, .Cve = dr("Cve").ToString})
                End While
            End Using
        End Using
        Return Lista
    End Function
End Class
