' Loads a multi-level record tree for the code typed in TextEdit1 when SimpleButton1 is clicked. A
' recursive SQL query expands matching TURTRECDETAY rows into nested child rows, and the resulting
' table is bound to TreeList1.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Islemler

Public Class XtraForm1
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Try
            Using connect As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
            Using cmd As New SqlClient.SqlCommand
            If connect.State = ConnectionState.Open Then
                connect.Close()
            End If
            connect.Open()
            cmd.Connection = connect
            ' Anchor rows match the code. Each row with URTRECSATIRTIP 2 pulls in the rows whose
            ' URTRECKOD equals its URTRECSTKKOD, extending the dotted RECKEY path. ID appends a
            ' row number to the parent's ID, so a parent with ID 1 and a child numbered 2 gives
            ' 1.2. MAXRECURSION 0 removes SQL Server's default depth limit of 100.
            cmd.CommandText = "WITH   RECEP AS (
  SELECT
    CAST(CAST(URTRECKEY AS VARCHAR) + '.' + CAST(URTRECPARENT AS VARCHAR) AS VARCHAR(MAX)) AS RECKEY,
    CAST(ROW_NUMBER() OVER (ORDER BY URTRECKOD) AS VARCHAR(64)) AS 'ID',
    *
  FROM
    TURTRECDETAY
  WHERE
    URTRECKOD = @URTRECKOD

  UNION ALL

  SELECT
    CAST(RECEP.RECKEY + '.' + 
      CASE WHEN CAST(TURTRECDETAY.URTRECKEY AS VARCHAR) = '0' THEN '' 
           ELSE CAST(TURTRECDETAY.URTRECKEY AS VARCHAR) + '.' 
      END + CAST(TURTRECDETAY.URTRECPARENT AS VARCHAR) AS VARCHAR(MAX)) AS A,

    CAST(
      CAST(RECEP.ID AS VARCHAR(64)) + '.' +
      CAST(ROW_NUMBER() OVER (ORDER BY TURTRECDETAY.URTRECKOD) AS VARCHAR(64))
    AS VARCHAR(64)) AS 'ID',

    TURTRECDETAY.*
  FROM
    TURTRECDETAY
  INNER JOIN
    RECEP   ON TURTRECDETAY.URTRECKOD = RECEP.URTRECSTKKOD
  WHERE
    RECEP.URTRECSATIRTIP = 2
    AND (CAST(TURTRECDETAY.URTRECKEY AS VARCHAR) <> '0' OR TURTRECDETAY.URTRECPARENT <> 0)
)

SELECT *
FROM RECEP
ORDER BY RECKEY
OPTION (MAXRECURSION 0);"
            ' The text is trimmed, so leading or trailing spaces do not change the match.
            cmd.Parameters.AddWithValue("@URTRECKOD", TextEdit1.Text.Trim)

            Using da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            da.Fill(dt)
            TreeList1.DataSource = dt
            End Using
            End Using
            End Using
        Catch ex As Exception
            ' Errors from opening, querying or filling are passed to Msg.Hata instead of
            ' propagating.
            Msg.Hata(ex)
        End Try

    End Sub
End Class
