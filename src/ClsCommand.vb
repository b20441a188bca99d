' Wraps one OLE DB connection, built from the shared connection string and opened on construction,
' and runs readers, dataset fills and non-query commands over it. A caller starts a transaction
' with TRRun, runs ExcData, ExcData2 or ExcData3, which record any exception in ErrorStarus
' instead of throwing, and then ends the batch with Commit, Rollback or AcceptExe. TR_Start tells
' ReadData to enlist its command in the open transaction.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows
Public Class ClsCommand
    Dim cn As New OleDbConnection(Strcon)
    ''' <summary>
    ''' Shared command used by ReadToDataset and the ExcData methods; ReadData replaces it with a
    ''' new command.
    ''' </summary>
    Dim cm As OleDbCommand = cn.CreateCommand
    Dim tr As OleDbTransaction
    ''' <summary>
    ''' TR_Start is True from TRRun until Commit or Rollback; ErrorStarus is set by a failed ExcData
    ''' call and read by Commit.
    ''' </summary>
    Public TR_Start As Boolean = False, ErrorStarus As Boolean = False, RecordProcess As Integer = 0
    Public dr As OleDbDataReader
    Public ds As New DataSet
    Public da As New OleDbDataAdapter
    Sub New()
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.Open()
    End Sub

    Public Sub closedb()
        cn.Close()
    End Sub
    Public Sub ReadData(ByVal sql As String, ByVal ParamArray values() As Object)
        ' A fresh command drops earlier parameters, and later ExcData calls run on this command
        ' too.
        cm = New OleDbCommand(sql, cn)
        ' Each value binds to the next ? placeholder in sql, in order.
        For Each v As Object In values
            cm.Parameters.AddWithValue("?", v)
        Next
        ' On a connection with a pending transaction, OLE DB refuses to run a command that is not
        ' enlisted in it.
        If TR_Start = True Then
            cm.Transaction = tr
        End If
        ' The reader stays open in dr for the caller to read and close.
        dr = cm.ExecuteReader()

    End Sub
    Public Sub ReadToDataset(ByVal sql As String, ByVal tablename As String)
        cm.Connection = cn
        cm.CommandText = sql
        da.SelectCommand = cm
        ' Fill adds rows to the named table in ds, so repeated calls with one table name
        ' accumulate rows there.
        da.Fill(ds, tablename)
    End Sub
    Public Sub TRRun()
        ' ErrorStarus is reset so a failure from an earlier batch cannot roll this one back.
        tr = cn.BeginTransaction
        cm.Transaction = tr
        TR_Start = True
        ErrorStarus = False

    End Sub
    Public Sub AcceptExe()
        ' Yes commits and No rolls back; the connection is closed in both cases.
        If MessageBox.Show("คุณต้องการบันทึกข้อมูลนี้ใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            tr.Commit()
            MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        Else
            tr.Rollback()
            MessageBox.Show("ถูกยกเลิกโดยผู้ใช้งาน", "แจ้งให้ทราบ", MessageBoxButtons.OK)
        End If
        cn.Close()
    End Sub

    Public Sub Commit()

        ' If any command since TRRun failed, the whole batch is undone; with three inserts where
        ' the second failed, none is saved.
        If ErrorStarus = True Then
            tr.Rollback()
            TR_Start = False
            ErrorStarus = False
            MessageBox.Show("ไม่สามารถบันทึกข้อมูลตามที่ต้องการได้ เนื่องจากพบข้อผิดพลาดในการประมวลผลข้อมูล", "แจ้งให้ทราบ ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        tr.Commit()
        TR_Start = False
    End Sub

    Public Sub Rollback()
        tr.Rollback()
        TR_Start = False
        ErrorStarus = False
    End Sub

    Public Function ExcData(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim bulk As Integer = 0
        Try
            ' Clearing parameters stops values from the previous call from binding;
            ' ExcData("UPDATE t SET a=? WHERE id=?", 5, 7) binds 5 and then 7. A return of 0 can
            ' mean no rows matched or a failure, so check ErrorStarus.
            cm.CommandText = sql
            cm.Parameters.Clear()
            For Each v As Object In values
                cm.Parameters.AddWithValue("?", v)
            Next
            bulk = cm.ExecuteNonQuery()
        Catch ex As Exception
            bulk = 0
            ErrorStarus = True
        End Try
        Return bulk
    End Function

    Public Function ExcData2(ByVal sql As String, ByVal f As String) As Integer

        Dim fs As New FileStream(f, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        ' The whole file goes into one array, whose length must fit in an Integer.
        Dim ImageData() As Byte = New Byte(CInt(fs.Length) - 1) {}
        br.Read(ImageData, 0, fs.Length)
        fs.Close()

        Dim bulk As Integer = 0

        Try
            cm.Parameters.Clear()
            ' OLE DB binds by position, so sql needs exactly one ? placeholder for the bytes.
            cm.Parameters.Add("@Image", OleDbType.Binary, ImageData.Length).Value = ImageData
            cm.CommandText = sql
            bulk = cm.ExecuteNonQuery()

        Catch ex As Exception
            bulk = 0
            ErrorStarus = True
        End Try
        Return bulk
    End Function
    Public Function ExcData3(ByVal sql As String, ByVal f As String) As Integer

        ' Same steps as ExcData2: the file bytes go into the single binary parameter.
        Dim fs As New FileStream(f, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        Dim ImageData() As Byte = New Byte(CInt(fs.Length) - 1) {}
        br.Read(ImageData, 0, fs.Length)
        fs.Close()

        Dim bulk As Integer = 0

        Try
            cm.Parameters.Clear()
            cm.Parameters.Add("@Image", OleDbType.Binary, ImageData.Length).Value = ImageData
            cm.CommandText = sql
            bulk = cm.ExecuteNonQuery()

        Catch ex As Exception
            bulk = 0
            ErrorStarus = True
        End Try
        Return bulk
    End Function
End Class
