' Keeps one shared SQL connection pointed at the database chosen in RdoBranch, resetting its
' connection string on load and whenever the selection changes. Each preview button builds a new
' report object, points a SqlDataAdapter at a stored procedure on that connection, passes trimmed
' text box values as parameters, fills the report's data container and shows a preview. The
' connection is never opened explicitly, because Fill opens a closed connection and closes it
' again afterwards. Any exception along the way is shown in a message box and the handler returns.
Imports System.Data.SqlClient

Public Class Form1
    ''' <summary>
    ''' Shared by every preview handler; each command created from it uses whatever connection
    ''' string is set at the moment of the click.
    ''' </summary>
    Private sqlconn As New SqlConnection

    Private Function GetSqlConnectionString() As String
        Dim server As String = ""
        Dim catalog As String = ""

        ' Maps positions 0 to 4 to a server and catalog pair. If nothing is selected or the index
        ' is higher, no branch matches and the returned string names no server or catalog, so the
        ' next Fill fails and its message is shown.
        If RdoBranch.SelectedIndex = 0 Then
            server = "sql-main.example"
            catalog = "CSMetal"
        ElseIf RdoBranch.SelectedIndex = 1 Then
            server = "sql-branch1.example"
            catalog = "CSMetal_NAVA"
        ElseIf RdoBranch.SelectedIndex = 2 Then
            server = "sql-branch2.example"
            catalog = "CSMetal_WELLGROW"
        ElseIf RdoBranch.SelectedIndex = 3 Then
            server = "sql-branch3.example"
            catalog = "CSMetal_BLANKING"
        ElseIf RdoBranch.SelectedIndex = 4 Then
            server = "sql-branch4.example"
            catalog = "CSMetal_BOI"
        End If

        ' Connection Timeout is in seconds and limits only how long opening the connection may
        ' wait, not how long the procedure may run.
        Return "Data Source=" & server & ";Initial Catalog=" & catalog & ";User ID=sa;Password=YOUR_PASSWORD;Connection Timeout=180"
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the initial string so a button pressed before any selection change still has a
        ' connection string.
        sqlconn.ConnectionString = GetSqlConnectionString()
    End Sub

    Private Sub RdoBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RdoBranch.SelectedIndexChanged
        ' Replacing the string is allowed only while the connection is closed, which holds here
        ' because Fill closes the connection after each use.
        sqlconn.ConnectionString = GetSqlConnectionString()
    End Sub

    Private Sub BtnPreviewPackNo_Click(sender As Object, e As EventArgs) Handles BtnPreviewPackNo.Click
        Dim adapter As SqlDataAdapter
        Try
            Dim rpt As New PackingCard()
            adapter = New SqlDataAdapter()
            ' CreateCommand ties the command to the shared connection, so it follows the currently
            ' selected branch.
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[UP_CSR026]"

            ' Trim removes stray spaces, so " P001 " is sent as "P001". The from and to values are
            ' passed unchecked, and the procedure decides how to handle the range.
            adapter.SelectCommand.Parameters.AddWithValue("@p_packNoFrom", TbxPackNoFrom.Text.Trim())
            adapter.SelectCommand.Parameters.AddWithValue("@p_packNoTo", TbxPackNoTo.Text.Trim())

            ' Rows go into the report's DataSet1. No rows is not an error, and the preview still
            ' opens.
            adapter.Fill(rpt.DataSet1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviewMatNo_Click(sender As Object, e As EventArgs) Handles BtnPreviewMatNo.Click
        Dim adapter As SqlDataAdapter
        Try
            Dim rpt As New MCcard()
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[UP_CSR030B]"

            adapter.SelectCommand.Parameters.AddWithValue("@p_matNoFrom", TbxMatNoFrom.Text.Trim())
            adapter.SelectCommand.Parameters.AddWithValue("@p_matNoTo", TbxMatNoTo.Text.Trim())

            ' This report exposes a DataTable, so Fill loads the rows straight into that table.
            adapter.Fill(rpt.DataTable1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviewPackNo2_Click(sender As Object, e As EventArgs) Handles BtnPreviewPackNo2.Click
        Dim adapter As SqlDataAdapter
        Try
            Dim rpt As New PackingCard()
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Takes a single text value instead of a from and to range.
            adapter.SelectCommand.CommandText = "[UP_CSR026_STAREA]"

            adapter.SelectCommand.Parameters.AddWithValue("@p_STArea", TbxPackSTArea.Text.Trim())

            adapter.Fill(rpt.DataSet1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviewMatNo2_Click(sender As Object, e As EventArgs) Handles BtnPreviewMatNo2.Click
        Dim adapter As SqlDataAdapter
        Try
            Dim rpt As New MCcard()
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[UP_CSR030B_STAREA]"

            adapter.SelectCommand.Parameters.AddWithValue("@p_STArea", TbxMatSTArea.Text.Trim())

            adapter.Fill(rpt.DataTable1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviewPackNoMini_Click(sender As Object, e As EventArgs) Handles BtnPreviewPackNoMini.Click
        Dim adapter As SqlDataAdapter
        Try
            ' Uses the same procedure and inputs as BtnPreviewPackNo_Click, with a different
            ' report class as the output.
            Dim rpt As New PackingCard_170x40()
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[UP_CSR026]"

            adapter.SelectCommand.Parameters.AddWithValue("@p_packNoFrom", TbxPackNoFrom.Text.Trim())
            adapter.SelectCommand.Parameters.AddWithValue("@p_packNoTo", TbxPackNoTo.Text.Trim())

            adapter.Fill(rpt.DataSet1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnPreviewPackNoMini2_Click(sender As Object, e As EventArgs) Handles BtnPreviewPackNoMini2.Click
        Dim adapter As SqlDataAdapter
        Try
            ' Uses the same procedure and input as BtnPreviewPackNo2_Click, shown through the
            ' PackingCard_170x40 report.
            Dim rpt As New PackingCard_170x40()
            adapter = New SqlDataAdapter()
            adapter.SelectCommand = sqlconn.CreateCommand()
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[UP_CSR026_STAREA]"

            adapter.SelectCommand.Parameters.AddWithValue("@p_STArea", TbxPackSTArea.Text.Trim())

            adapter.Fill(rpt.DataSet1)
            rpt.ShowPreview()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
