Option Strict On
Option Explicit On
Option Infer Off


Public Class PersistentValues
    ' This class allows quick and dirty persistence of values using XML.

    ' Storage.
    ' A standard System.Data.DataSet object is used.

    ' Files must be organized as two separate XML files with the same name
    ' and first differing only in the extension.  The first file is of course
    ' XML and must have the extension ".XML".  The second file contains the
    ' XSD, or XML Schema Definition and must have the extension ".XSD". In
    ' almost all cases, having both files in the same directory is good design.

    ' XML Schema

    '     Here is a working XSD file (look closely, it's all one namespace).

    '             <?xml version="1.0" standalone="yes"?>
    '             <NewDataSet xmlns="">
    '                    <xs:schema id="NewDataSet" xmlns="" xmlns:xs="http://www.w3.org/2001/XMLSchema"
    '                                                                 xmlns:msdata="urn:schemas-microsoft-com:xml-msdata">
    '                    <xs:element name="NewDataSet" msdata:IsDataSet="true">
    '                    <xs:complexType>
    '                            <xs:choice maxOccurs="unbounded">
    '                        <xs:element name="Values">
    '                            <xs:complexType>
    '                                <xs:sequence>
    '                                <xs:element name="Key" type="xs:string" minOccurs="0" />
    '                                <xs:element name="Value" type="xs:string" minOccurs="0" />
    '                                </xs:sequence>
    '                            </xs:complexType>
    '                        </xs:element>
    '                        </xs:choice>
    '                    </xs:complexType>
    '                    </xs:element>
    '                    </xs:schema>
    '             </NewDataSet>


    Private c_strFilePathXML As String
    Private c_strFilePathXSD As String
    Private c_fileDataSet As DataSet
    Private c_fileDataTable As DataTable

    '-----------------------------------------
    Public Function GetFile(ByVal v_strFilePathXML As String, ByVal v_strFilePathXSD As String) As Boolean

        ' The paths are kept even when the files are missing, so PutFile later creates them at
        ' these locations.
        c_strFilePathXML = v_strFilePathXML
        c_strFilePathXSD = v_strFilePathXSD

        c_fileDataSet = New DataSet()
        c_fileDataTable = New DataTable()

        ' Both files must exist. If only one exists, an empty table is built and PutFile later
        ' overwrites the file that was there.
        If System.IO.File.Exists(v_strFilePathXML) And System.IO.File.Exists(v_strFilePathXSD) Then

            Dim rdr As IO.StreamReader = New IO.StreamReader(v_strFilePathXSD)
            ' The schema is read first so the Values columns get their declared types before the
            ' data loads.
            c_fileDataSet.ReadXmlSchema(rdr)
            rdr.Close()

            rdr = New IO.StreamReader(v_strFilePathXML)
            c_fileDataSet.ReadXml(rdr)
            rdr.Close()

            ' If the schema defines no "Values" table, this is Nothing and GetValue and PutValue
            ' only show a message.
            c_fileDataTable = c_fileDataSet.Tables("Values")

            ' True means the values came from disk. False is not an error: it means a fresh, empty
            ' table.
            GetFile = True

        Else
            c_fileDataTable = New DataTable("Values")

            Dim tempColumn As DataColumn
            tempColumn = New DataColumn("Key", GetType(String))
            ' A longer value throws when assigned. WriteXmlSchema records these limits, so they
            ' also apply after a reload.
            tempColumn.MaxLength = 256
            c_fileDataTable.Columns.Add(tempColumn)

            tempColumn = New DataColumn("Value", GetType(String))
            tempColumn.MaxLength = 4096
            c_fileDataTable.Columns.Add(tempColumn)

            c_fileDataSet.Tables.Add(c_fileDataTable)

            GetFile = False
        End If

    End Function

    '-----------------------------------------
    Public Function PutFile() As Boolean

        ' Before GetFile has run, both are Nothing and nothing is written.
        If c_fileDataSet Is Nothing Or c_fileDataTable Is Nothing Then

            PutFile = False

        Else
            ' The schema is written before the data, so the pair is always saved together. Changes
            ' made with PutValue exist only in memory until this runs.
            System.IO.File.Delete(c_strFilePathXSD)
            Dim wtr As IO.StreamWriter = New IO.StreamWriter(c_strFilePathXSD)
            c_fileDataSet.WriteXmlSchema(wtr)
            wtr.Flush()
            wtr.Close()

            System.IO.File.Delete(c_strFilePathXML)
            wtr = New IO.StreamWriter(c_strFilePathXML)
            c_fileDataSet.WriteXml(wtr)
            wtr.Flush()
            wtr.Close()

            PutFile = True

        End If

    End Function

    '-----------------------------------------
    Public Function GetValue(ByVal v_strKey As String,
                             ByVal v_strDefault As String) As String

        If c_fileDataTable Is Nothing Then

            MsgBox("PersistentValues.GetValue DataTable not available!")
            GetValue = v_strDefault

        Else
            Dim filter As String

            ' Single quotes are doubled for the Select filter syntax, so O'Brien becomes
            ' 'O''Brien'.
            filter = "Key = '" & Replace(v_strKey, "'", "''") & "'"
            Dim r() As DataRow = c_fileDataTable.Select(filter)

            Dim rowCount As Integer = r.Length

            If rowCount > 0 Then
                ' Only the first match is used. PutValue never adds a second row for an existing
                ' key.
                GetValue = CType(r(0).Item("Value"), String)
            Else
                GetValue = v_strDefault
            End If

        End If
    End Function

    '-----------------------------------------
    Public Function PutValue(ByVal v_strKey As String,
                             ByVal v_strValue As String) As Boolean

        If c_fileDataTable Is Nothing Then

            MsgBox("PersistentValues.PutValue DataTable not available!")
            PutValue = False

        Else
            Dim filter As String

            filter = "Key = '" & Replace(v_strKey, "'", "''") & "'"
            Dim r() As DataRow = c_fileDataTable.Select(filter)

            Dim rowCount As Integer = r.Length

            If rowCount > 0 Then
                ' Existing keys are updated in place. New rows are added only when no row matches,
                ' which keeps keys unique.
                r(0).Item("Value") = v_strValue
            Else
                Dim tempRow As DataRow
                tempRow = c_fileDataTable.NewRow
                tempRow("Key") = v_strKey
                tempRow("Value") = v_strValue
                c_fileDataTable.Rows.Add(tempRow)
            End If

            PutValue = True

        End If

    End Function

End Class
