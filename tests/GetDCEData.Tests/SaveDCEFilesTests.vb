Imports GetDCEData.clsSaveDCEFiles

''' <summary>
''' Each test works in its own TempFolder and counts, through MsgBoxCloser, the dialogs the save
''' code opens; the count is part of what is checked.
''' </summary>
Public Class SaveDCEFilesTests

    <Fact>
    Public Sub SaveDCEFileSet_CopiesTheTree_AndASecondSaveFails()
        Using tmp As New TempFolder(), closer As New MsgBoxCloser()
            Dim src = IO.Path.Combine(tmp.Path, "in")
            IO.Directory.CreateDirectory(IO.Path.Combine(src, "sub"))
            IO.File.WriteAllText(IO.Path.Combine(src, "a.csv"), "1,2")
            IO.File.WriteAllText(IO.Path.Combine(src, "sub", "b.txt"), "bee")
            Dim dest = IO.Path.Combine(tmp.Path, "out")

            ' The destination does not exist yet, so the first save copies the whole tree,
            ' including the subfolder, and opens no dialog.
            Assert.Equal(DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_SUCCESS, SaveDCEFileSet(src, dest))
            Assert.Equal("1,2", IO.File.ReadAllText(IO.Path.Combine(dest, "a.csv")))
            Assert.Equal("bee", IO.File.ReadAllText(IO.Path.Combine(dest, "sub", "b.txt")))
            Assert.Equal(0, closer.Closed)

            ' The destination now exists, so the same save returns FAIL_UNKNOWN and shows one
            ' message box.
            Assert.Equal(DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_UNKNOWN, SaveDCEFileSet(src, dest))
            Assert.Equal(1, closer.Closed)
        End Using
    End Sub

    Private Shared Function Element(value As String, description As String) As IDCECatalogDataElement
        Return New DCECatalogDataElement With {.Value = value, .DescriptionsList = New List(Of String) From {description}}
    End Function

    <Fact>
    Public Sub AddRowToDCECatalog_AppendsInColumnOrder_AndKeepsABackup()
        Using tmp As New TempFolder(), closer As New MsgBoxCloser()
            Dim catalog = IO.Path.Combine(tmp.Path, "catalog.csv")
            ' The last line has no line break.
            IO.File.WriteAllText(catalog, "Timestamp,MCN,CSIR,SMB")
            IO.Directory.CreateDirectory(IO.Path.Combine(tmp.Path, "BACKUPS"))
            ' The "smb" element lands under the SMB column, so descriptions match regardless of
            ' case; the duplicated MCN element yields a single A, and the "unmatched" X appears
            ' nowhere in the written line.
            Dim row As New DCECatalogRowData(New List(Of IDCECatalogDataElement) From {
                Element("B", "smb"), Element("A", "MCN"), Element("A", "MCN"), Element("F", "Switching frequency"),
                Element("X", "unmatched"), Element("C", "Comm"), Element("R", "02629[3:2]")})
            Dim rowNumber As Integer

            ' The ticks string is both the first value of the new row and the suffix of the backup
            ' name; rowNumber comes back through the ByRef argument.
            Dim outcome = AddRowToDCECatalog(row, tmp.Path, "catalog.csv", "638000000000000000", DCE_CATALOG_FILE_PART_NAME.SMB1398, rowNumber)

            Assert.Equal(DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_SUCCESS, outcome)
            Assert.Equal(2, rowNumber)
            Assert.Equal({"Timestamp,MCN,CSIR,SMB", "638000000000000000,A,,B,,,,C,F,R,"}, IO.File.ReadAllLines(catalog))
            ' The backup holds the catalog as it was before the append.
            Assert.Equal("Timestamp,MCN,CSIR,SMB",
                         IO.File.ReadAllText(IO.Path.Combine(tmp.Path, "BACKUPS", "catalog.csv_pre_638000000000000000")))

            ' The same ticks again: the backup exists already, so nothing is appended.
            outcome = AddRowToDCECatalog(row, tmp.Path, "catalog.csv", "638000000000000000", DCE_CATALOG_FILE_PART_NAME.SMB1398, rowNumber)
            ' The backup name for these ticks is already taken, so the call fails before
            ' appending: rowNumber is -1 and the file still has two lines.
            Assert.Equal(DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_FILE_BACKUP_FAILURE, outcome)
            Assert.Equal(-1, rowNumber)
            Assert.Equal(2, IO.File.ReadAllLines(catalog).Length)
        End Using
    End Sub

    <Fact>
    Public Sub AddRowToDCECatalog_MissingCatalog_IsFileNotFound()
        Using tmp As New TempFolder(), closer As New MsgBoxCloser()
            Dim row As New DCECatalogRowData(New List(Of IDCECatalogDataElement) From {Element("A", "MCN")})
            ' Preset to 7 so the assertion shows that the failure overwrites it with -1.
            Dim rowNumber As Integer = 7

            Dim outcome = AddRowToDCECatalog(row, tmp.Path, "absent.csv", "1", DCE_CATALOG_FILE_PART_NAME.SMB1398, rowNumber)

            Assert.Equal(DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_FILE_NOT_FOUND, outcome)
            Assert.Equal(-1, rowNumber)
            Assert.Equal(1, closer.Closed)
            ' A missing catalog is reported with one dialog and is not created.
            Assert.False(IO.File.Exists(IO.Path.Combine(tmp.Path, "absent.csv")))
        End Using
    End Sub
End Class
