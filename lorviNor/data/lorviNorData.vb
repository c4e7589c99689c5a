' Makes lorviNor's data files from the *.sql files beside this project: each <name>.sql becomes the
' SQLite database <name>.eDB in lorviNor's output folder, written through lorviNor's own OleDb
' stand-in. lorviNor.eDB is then encrypted and split into lorviNor.eDB.1 and .2 by the program's own
' dradaRioSplitDataBase, the state the program leaves it in.
' Usage: mono lorviNorData.exe <folder of the .sql files> <lorviNor output folder>
Imports System.Data.OleDb
Imports System.IO
Imports lorviNor

Module lorviNorData

    Sub Main(eDArgs As String())
        Dim eDOut = Path.GetFullPath(eDArgs(1))
        For Each eDSql In Directory.GetFiles(eDArgs(0), "*.sql")
            ' SQLite takes an empty file as an empty database.
            Dim eDDB = Path.Combine(eDOut, Path.GetFileNameWithoutExtension(eDSql) & ".eDB")
            File.WriteAllBytes(eDDB, {})
            Dim eDConnection As New OleDbConnection("Data Source=" & eDDB)
            eDConnection.Open()
            Call New OleDbCommand(File.ReadAllText(eDSql), eDConnection).ExecuteNonQuery()
            eDConnection.Close()
        Next
        If Not File.Exists(Path.Combine(eDArgs(0), "lorviNor.sql")) Then Return ' another program's data (lorviNorSetup's)
        File.WriteAllText(Path.Combine(eDOut, "lorviNor.eDMRU"), "")

        eDPanelGlobal.dradaRioDefaultProgramDir = eDOut
        eDPanelGlobal.dradaRioMDBConnection = New OleDbConnection("Data Source=" & eDOut & "\lorviNor.eDB")
        eDPanelGlobal.dradaRioSplitDataBase()
    End Sub

End Module
