' The hospital system's form-template editor control of the central form library (shows, prints and saves one template).
Imports System.ComponentModel
Imports System.IO
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexControls

    ''' <summary>
    ''' Shows one form template of the central form library on a spread, with the library's field
    ''' attributes listed beside it, and saves, prints or exports the template.
    ''' </summary>
    Public Class UserFormMake
        Inherits UserControl

        ''' <summary>The connection to the central form library (database svemrform).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property svCon As MySqlConnection

        Private Const LibraryDb As String = "svemrform"

        Private ReadOnly sprForm As FpSpread
        Private ReadOnly sprAttr As FpSpread
        Private ReadOnly sprAttr_Sheet1 As SheetView

        Private _xml As String = ""
        Private _etc3 As String = ""
        Private ReadOnly _tempFiles As New List(Of String)

        Public Sub New()
            sprForm = New FpSpread()
            sprForm.Sheets.AddRange(New SheetView() {New SheetView()})
            sprForm.Dock = DockStyle.Fill
            sprForm.Name = "sprForm"

            sprAttr = New FpSpread()
            sprAttr_Sheet1 = New SheetView()
            sprAttr.Sheets.AddRange(New SheetView() {sprAttr_Sheet1})
            sprAttr.Dock = DockStyle.Right
            sprAttr.Width = 300
            sprAttr.Name = "sprAttr"
            With sprAttr_Sheet1
                .ColumnCount = 6
                .RowCount = 0
                Dim heads = {"구분", "항목명", "코드", "Type", "길이", "MultiLine"}
                For c As Integer = 0 To heads.Length - 1
                    .ColumnHeader.Cells(0, c).Value = heads(c)
                Next
                .Columns(0).Width = 70
                .Columns(1).Width = 120
                .Columns(2).Visible = False
                .Columns(3).Width = 60
                .Columns(4).Visible = False
                .Columns(5).Visible = False
            End With

            Controls.Add(sprForm)
            Controls.Add(sprAttr)
        End Sub

        ''' <summary>
        ''' Lists the field attributes of the form library by group and name. Returns False when
        ''' there is no connection or no attribute.
        ''' </summary>
        Public Function MRAttrsLoad() As Boolean
            With sprAttr_Sheet1
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
                .RowCount = 0
            End With
            If svCon Is Nothing Then Return False

            Dim dt As DataTable = pelnodexModCommon.modCommon.My_SELECT(svCon,
                " SELECT mra_code, mra_name, mra_mrdname, mra_type, mra_length, mra_multiline FROM svmrattr ORDER BY mra_mrdname, mra_name ASC ",
                LibraryDb)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return False

            With sprAttr_Sheet1
                .RowCount = dt.Rows.Count
                For r As Integer = 0 To dt.Rows.Count - 1
                    Dim row As DataRow = dt.Rows(r)
                    .Cells(r, 0).Value = Trim(row("mra_mrdname") & "")
                    .Cells(r, 1).Value = Trim(row("mra_name") & "")
                    .Cells(r, 2).Value = Trim(row("mra_code") & "")
                    .Cells(r, 3).Value = Trim(row("mra_type") & "")
                    .Cells(r, 4).Value = Val(row("mra_length") & "")
                    .Cells(r, 5).Value = Trim(row("mra_multiline") & "")
                Next
            End With
            dt.Dispose()
            Return True
        End Function

        ''' <summary>Empties the editor and forgets the template shown.</summary>
        Public Sub FormClear()
            If sprForm.ActiveSheet IsNot Nothing Then
                sprForm.ActiveSheet.RowCount = 0
                sprForm.ActiveSheet.ColumnCount = 0
            End If
            _xml = ""
            _etc3 = ""
            For Each f In _tempFiles
                Try
                    If File.Exists(f) Then File.Delete(f)
                Catch ex As IOException
                End Try
            Next
            _tempFiles.Clear()
        End Sub

        ''' <summary>
        ''' Shows a template read from the library: its stored (compressed) layout FileData is
        ''' written to SsFile and opened, its attribute XML is written to XmlFile and kept for saving.
        ''' </summary>
        Public Sub OneFormLoad(ByVal XmlFile As String, ByVal SsFile As String, ByVal FileData As Object, ByVal XmlStr As String,
                               ByVal MrfName As String, ByVal Etc3 As String)
            FormClear()
            _xml = If(XmlStr, "")
            _etc3 = Trim(Etc3 & "")

            Dim bytes As Byte() = pelnodexModCommon.modCommon.DecompressByte_FromByte(FileData)
            If bytes Is Nothing OrElse bytes.Length = 0 Then Exit Sub

            Directory.CreateDirectory(Path.GetDirectoryName(SsFile))
            File.WriteAllBytes(SsFile, bytes)
            _tempFiles.Add(SsFile)
            If Trim(XmlFile & "") <> "" Then
                Directory.CreateDirectory(Path.GetDirectoryName(XmlFile))
                File.WriteAllText(XmlFile, _xml, System.Text.Encoding.UTF8)
                _tempFiles.Add(XmlFile)
            End If

            sprForm.Open(SsFile)
            sprForm.ActiveSheet.SetActiveCell(0, 0)
            sprForm.SetViewportTopRow(0, 0)
        End Sub

        ''' <summary>
        ''' Stores the template on the editor in the library under name and classes, replacing a
        ''' template with the same four keys. Returns False when nothing is shown or the write fails.
        ''' </summary>
        Public Function ServerEMRFormSave(ByVal MrfName As String, ByVal LClass As String, ByVal MClass As String, ByVal SClass As String) As Boolean
            If svCon Is Nothing Then Return False
            If Not HasForm() Then Return False

            Dim ssFile As String = Path.Combine(pelnodexModCommon.modCommon.BasePath, "temp", "F" & MrfName & ".ss7")
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(ssFile))
                If File.Exists(ssFile) Then File.Delete(ssFile)
                sprForm.Save(ssFile, False)
                Dim data As Byte() = pelnodexModCommon.modCommon.CompressByte(ssFile)
                File.Delete(ssFile)

                If svCon.State <> ConnectionState.Open Then svCon.Open()
                If Not String.Equals(svCon.Database, LibraryDb, StringComparison.OrdinalIgnoreCase) Then svCon.ChangeDatabase(LibraryDb)

                Using tr = svCon.BeginTransaction()
                    Using del As New MySqlCommand(
                        "DELETE FROM svmrform WHERE mrf_formname = @name AND mrf_lclass = @l AND mrf_mclass = @m AND mrf_sclass = @s", svCon, tr)
                        AddKeys(del, MrfName, LClass, MClass, SClass)
                        del.ExecuteNonQuery()
                    End Using
                    Using ins As New MySqlCommand(
                        "INSERT INTO svmrform ( mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass, mrf_file, mrf_xml, mrf_etc3 ) " &
                        "VALUES ( @name, @l, @m, @s, @file, @xml, @etc3 )", svCon, tr)
                        AddKeys(ins, MrfName, LClass, MClass, SClass)
                        ins.Parameters.Add("@file", MySqlDbType.LongBlob).Value = data
                        ins.Parameters.AddWithValue("@xml", _xml)
                        ins.Parameters.AddWithValue("@etc3", _etc3)
                        ins.ExecuteNonQuery()
                    End Using
                    tr.Commit()
                End Using
                Return True
            Catch ex As Exception
                pelnodexModCommon.modCommon.ErrLog2("ServerEMRFormSave : " & ex.Message, False)
                Return False
            End Try
        End Function

        ''' <summary>True while a template with cells is shown.</summary>
        Private Function HasForm() As Boolean
            Dim sheet = sprForm.ActiveSheet
            Return sheet IsNot Nothing AndAlso sheet.RowCount > 0 AndAlso sheet.ColumnCount > 0
        End Function

        Private Shared Sub AddKeys(ByVal cmd As MySqlCommand, ByVal MrfName As String, ByVal LClass As String, ByVal MClass As String, ByVal SClass As String)
            cmd.Parameters.AddWithValue("@name", Trim(MrfName & ""))
            cmd.Parameters.AddWithValue("@l", Trim(LClass & ""))
            cmd.Parameters.AddWithValue("@m", Trim(MClass & ""))
            cmd.Parameters.AddWithValue("@s", Trim(SClass & ""))
        End Sub

        ''' <summary>Prints the template with its name as title; Preview shows the preview first.</summary>
        Public Sub Print(ByVal MrfName As String, ByVal Preview As Boolean)
            If Not HasForm() Then Exit Sub
            pelnodexModComSpread.clsSpreadPrint.SpreadPrint(sprForm, 0,
                "/c" & pelnodexModComSpread.clsSpreadPrint.TitleFont & Trim(MrfName & "") & "/n ", "",
                Preview, PrintHeader.Hide, PrintHeader.Hide)
        End Sub

        ''' <summary>Saves the template's cells as an Excel workbook, asking where.</summary>
        Public Sub ExcelSave(ByVal MrfName As String)
            If Not HasForm() Then Exit Sub
            pelnodexModComSpread.modComSpread.SaveExcel(Trim(MrfName & ""), sprForm, False)
        End Sub

    End Class

End Namespace
