' Runs a two-way dictionary lookup form backed by an Access database read through OLE DB. Pressing
' Enter in SB or clicking GoB calls searchWord. searchWord cleans the text, picks the LaoEng or
' EngLao table from the first character, sets strSQL and passes the word to selectQuery, which
' fills a fresh DataSet. The matching rows are written as a numbered list into transText. The
' connection is created on load and closed when the form closes, and the remaining handlers only
' restyle labels and the search button.
Imports System.Data.OleDb
Public Class FormDictionary
    ''' <summary>
    ''' Points Jet 4.0 at Lao.mdb in the Dictionary folder beside the executable, and
    ''' Application.StartupPath is read when the form is constructed.
    ''' </summary>
    Public con As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Dictionary\Lao.mdb;Persist Security Info=False;"

    Public dataAdapter As OleDbDataAdapter
    Public dataSet As DataSet
    ''' <summary>
    ''' searchWord must set this before every selectQuery call, because selectQuery builds its
    ''' command from whatever text is stored here.
    ''' </summary>
    Public strSQL As String
    Public dRow As DataRow
    ''' <summary>
    ''' Created in FormDictionary_Load but never opened explicitly, since OleDbDataAdapter.Fill
    ''' opens a closed connection for the query and closes it again afterwards.
    ''' </summary>
    Dim oledbCon As OleDbConnection
    Private Sub GoB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoB.Click
        transText.Text = ""

        If SB.Text <> "" Then
            searchWord()
        End If
    End Sub

    Private Sub SB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SB.KeyDown

        If e.KeyValue = Keys.Enter Then
            searchWord()
        ElseIf e.KeyValue = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub searchWord()
        Dim s As String
        Dim rw As Integer
        Dim nr As Integer
        s = SB.Text
        ' Removes zero-width spaces (U+200B) before trimming, so an invisible character does not
        ' spoil the exact match, and the cleaned text is written back to SB.
        s = s.Replace(ChrW(&H200B), "")
        s = s.Trim
        If s = "" Then
            Exit Sub
        End If
        SB.Text = s

        transText.Text = ""


        Try


            ' Only the first character picks the direction: for example, "cat" starts with code
            ' 99, which is outside the Lao range, so EngLao is searched.
            If isLao(AscW(s.Chars(0))) = True Then
                strSQL = "select * from LaoEng where LaoWord=?"

                dataSet = selectQuery("LaoEng", s)
                rw = dataSet.Tables(0).Rows.Count

                nr = 1
                For Each dRow In dataSet.Tables(0).Rows
                    ' Each row adds a numbered line, then optional Type and Pronunciation lines,
                    ' and null columns are skipped, so two matches give entries 1 and 2 of varying
                    ' length.
                    transText.Text += nr & ". " & dRow("English") & vbNewLine
                    If dRow("Type") IsNot DBNull.Value Then
                        transText.Text += "Type: " & dRow("Type") & vbNewLine
                    End If
                    If dRow("Pronunciation") IsNot DBNull.Value Then
                        transText.Text += "Pronunciation: " & dRow("Pronunciation") & vbNewLine
                    End If
                    nr = nr + 1
                Next
            Else

                strSQL = "select * from EngLao where EngWord=?"
                dataSet = selectQuery("EngLao", s)

                rw = dataSet.Tables(0).Rows.Count

                nr = 1
                For Each dRow In dataSet.Tables(0).Rows
                    transText.Text += nr & ". " & dRow("Lao") & vbNewLine
                    'luckily type name is same for two
                    If dRow("Type") IsNot DBNull.Value Then
                        transText.Text += "ປະເພດ: " & dRow("Type") & vbNewLine
                    End If
                    If dRow("Pronunciation") IsNot DBNull.Value Then
                        transText.Text += "ການອອກສຽງ: " & dRow("Pronunciation") & vbNewLine
                    End If

                    nr = nr + 1
                Next

            End If
            ' When no rows matched, the empty box is replaced by a bilingual not-found message.
            If rw = 0 Then
                transText.Text = "Could not find - ບໍ່ເຫັນຄໍາສັບທີ່ຄົ້ນຫາ"
            End If
        Catch ex As Exception
            ' Any failure, such as a missing database file or column, overwrites whatever partial
            ' output was already written.
            transText.Text = "Can not Load Dictionary"
        End Try

    End Sub

    Private Sub FormDictionary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load connection and show error msg
        Try
            oledbCon = New OleDbConnection(con)
        Catch ex As Exception
            MsgBox("Can not Load Dictionary", vbCritical)
        End Try

        '' change label backcolor 
        LabelSearch.Parent = PictureBox1
        ' Reparenting onto PictureBox1 lets Color.Transparent show the picture behind the label
        ' instead of the form background.
        LabelSearch.BackColor = Color.Transparent
        LabelSearch.BringToFront()

        LabelDef.Parent = PictureBox1
        LabelDef.BackColor = Color.Transparent
        LabelDef.BringToFront()
        ' label show massage text
        LabelMsg.Text = ""
        LabelMsg.Parent = PictureBox1
        LabelMsg.BackColor = Color.Transparent
        LabelMsg.BringToFront()

    End Sub

    Public Function selectQuery(ByVal table As String) As DataSet
        ' Passes Nothing as the word, so no parameter is added, which suits only an strSQL without
        ' a ? placeholder.
        Return selectQuery(table, Nothing)
    End Function

    Private Function selectQuery(ByVal table As String, ByVal word As String) As DataSet

        Dim oledbCom As OleDbCommand
        oledbCom = New OleDbCommand(strSQL, oledbCon)
        If word IsNot Nothing Then
            ' OLE DB binds parameters by position, so the name is ignored and the value fills the
            ' single ? in strSQL.
            oledbCom.Parameters.AddWithValue("@word", word)
        End If
        dataAdapter = New OleDbDataAdapter(oledbCom)
        dataSet = New DataSet()
        ' Each call replaces the shared dataSet and dataAdapter fields, and searchWord reads the
        ' result as Tables(0).
        dataAdapter.Fill(dataSet, table)
        Return dataSet
    End Function


    ' check lao keys
    Private Function isLao(ByVal u As Int32) As Boolean
        'the reason this is a function is in case new functionality is added
        'to isLao.  It would be the only method to required to be updated.
        If (u >= 3712) And (u <= 3805) Then Return True
        ' Codes 3712 to 3805 are U+0E80 to U+0EDD in the Lao Unicode block, and every other code,
        ' including Latin letters, counts as not Lao.
        Return False
    End Function


    'Close connection
    Private Sub FormDictionary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        oledbCon.Close()

    End Sub


    '' text change 
    Private Sub SB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB.TextChanged
        If SB.Text <> "" Then
            ' Uses the same first-character test as searchWord, so the button's label and font
            ' show which direction the next search will take.
            If isLao(AscW(SB.Text.Chars(0))) = True Then
                '' style for lao
                GoB.Font = New Font("Phetsarath OT", 12, FontStyle.Regular, GraphicsUnit.Point)
                GoB.Text = "ແປເປັນອັງກິດ"
            Else
                ' style for eng
                GoB.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular, GraphicsUnit.Point)
                GoB.Text = "Translate to Lao"
            End If
        Else
            ' Only the text resets when the box is emptied, and the font keeps its last setting.
            GoB.Text = "Search"
        End If
    End Sub


    '' button mouse leve button 

    'btnHelp
    Private Sub btnHelp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        ' Each button's hover text appears in LabelMsg, and its MouseLeave handler clears the
        ' label again.
        LabelMsg.Text = "ຄໍາແນະນໍາການນໍາໃຊ້"
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        LabelMsg.Text = ""
    End Sub
    'aboput_App
    Private Sub btnAboutApp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutApp.MouseHover
        LabelMsg.Text = "ກ່ຽວກັບໂປຣແກຣມ"
    End Sub
    Private Sub btnAboutApp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutApp.MouseLeave
        LabelMsg.Text = ""
    End Sub
    ' about Dev 
    Private Sub BtnAboutDev_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAboutDev.MouseHover
        LabelMsg.Text = "ກ່ຽວັບຜູ້ພັດທະນາ"
    End Sub

    Private Sub BtnAboutDev_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAboutDev.MouseLeave
        LabelMsg.Text = ""
    End Sub
End Class
