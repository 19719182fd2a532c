' Shows a grid of the stored images for every ID card number that begins with the typed text, one
' row per ID. A retrieve fills a list of matching IDs and starts a timer. Each timer tick checks
' that the shared connection is closed and then starts the background worker, which reads the
' image record for the ID at the current index from the backup database into a shared table. The
' worker's completion handler runs on the UI thread, turns that record into a grid row and
' advances the index. Loading stops once the grid has as many rows as there are IDs, and it pauses
' while the mouse is outside the form.
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Threading
Imports System.IO

Public Class ImagesRecords

#Region "Declarations"
    ''' <summary>
    ''' DoWork writes this table and RunWorkerCompleted reads it. It is cleared before each load, so
    ''' it holds at most the one record for the ID now being loaded.
    ''' </summary>
    Dim tbimgs As New DataTable
    ''' <summary>
    ''' Holds the matching ID numbers in query order, and the loading loop walks it by index.
    ''' </summary>
    Dim IdsComboBox As New ComboBox
    ''' <summary>
    ''' This is both the position in IdsComboBox of the next ID to load and the grid row that ID's
    ''' data goes into. It is reset to 0 on each retrieve and goes up by one after every completed
    ''' load, whether the load succeeded or not.
    ''' </summary>
    Dim ImgIndexNumber As Integer = 0
    ''' <summary>
    ''' TimerConnection_Tick sets this to True only when it last found conDBM closed. The loading
    ''' timer starts a new load only while it is True.
    ''' </summary>
    Dim FreeLine As Boolean = False
    Dim ShowQty As Integer = 10
#End Region

#Region "Retrieve"
    ''' <summary>
    ''' Cancelling a running load makes DoWork set e.Cancel, so its completion returns early and
    ''' does not write a record from the old search into the cleared grid.
    ''' </summary>
    Private Sub btnRetrieve_Click(sender As Object, e As EventArgs) Handles btnRetrieve.Click
        If BackgroundWorkerImg.IsBusy() Then
            If BackgroundWorkerImg.WorkerSupportsCancellation Then
                BackgroundWorkerImg.CancelAsync()
            End If
        End If
        ImgIndexNumber = 0
        DgvImg.Rows.Clear()
        DgvImg.DataSource = Nothing
        Try
            Dim tb As New DataTable
            Dim cmd As OleDbCommand
            ' Adding "%" to the typed text makes a prefix match: typing 12 matches 123 and 1299
            ' but not 312. An empty box matches every non-null number.
            cmd = New OleDbCommand("select IdCardNumber from " & DFImagesTable & " where IdCardNumber like ?", conDBM)
            cmd.Parameters.AddWithValue("@IdCardNumber", txtIdCardNumber.Text & "%")
            ConnectOledb()
            tb.Load(cmd.ExecuteReader)
            DisConnectOledb()
            IdsComboBox.Items.Clear()
            For r = 0 To tb.Rows.Count - 1
                IdsComboBox.Items.Add(tb.Rows(r).Item(0).ToString)
            Next
            GroupBoxRowQty.Text = "Rows : " & CStr(IdsComboBox.Items.Count)
        Catch ex As Exception
            MsgBox("Error : " & ex.Message)
        End Try
        DgvImg.Rows.Clear()
        DgvImg.DataSource = Nothing
        ' Starts the one-at-a-time load, and the timer keeps ticking until the grid rows catch up
        ' with the ID count.
        TimerImagesView.Start()
    End Sub
#End Region

#Region "BackgroundWorker DoWork"
    Private Sub BackgroundWorkerImg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImg.DoWork
        If IdsComboBox.Items.Count > 0 Then
            Dim con As OleDbConnection
            ' Uses its own connection to the backup database, opened and closed within this call,
            ' instead of conDBM, which the UI-thread handlers use.
            con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath & "\" & My.Settings.BackupDatabaseName & ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
            Dim IdNumber As String = IdsComboBox.Items(ImgIndexNumber).ToString
            Dim cmd As OleDbCommand
            Try
                tbimgs.Clear()
                cmd = New OleDbCommand("select * from " & DFImagesTable & " where IdCardNumber=?", con)
                cmd.Parameters.AddWithValue("@IdCardNumber", IdNumber)
                con.Open()
                tbimgs.Load(cmd.ExecuteReader)
                con.Close()
            Catch x As Exception
                con.Close()
            End Try

        End If
        ' A retrieve pressed during this load cancels it, so its record is not added to the new list.
        e.Cancel = BackgroundWorkerImg.CancellationPending
    End Sub
#End Region

#Region "BackgroundWorker Complete"
    Private Sub BackgroundWorkerImg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerImg.RunWorkerCompleted
        If e.Cancelled Then Exit Sub
        Try
            Dim ms As MemoryStream

            ' The row is added before anything can fail, so row ImgIndexNumber exists for every
            ' cell set below. The number column counts from 1, so index 0 shows 1.
            DgvImg.Rows.Add()
            DgvImg.Rows(ImgIndexNumber).Cells(0).Value = ImgIndexNumber + 1

            Dim IdNumber As String = CStr(tbimgs.Rows(0).Item(0))

            Dim staffName As String = Nothing
            Dim tb As New DataTable
            Try
                Dim cmd As OleDbCommand
                cmd = New OleDbCommand("select IdCardNumber,StaffName from " & DFRecordsTblName & " where IdCardNumber=?", conDBM)
                cmd.Parameters.AddWithValue("@IdCardNumber", IdNumber)
                tb.Clear()
                ConnectOledb()
                tb.Load(cmd.ExecuteReader)
                DisConnectOledb()
                ' An ID with no staff record throws here and gets a blank name instead of being
                ' skipped.
                staffName = tb.Rows(0).Item(1).ToString
            Catch ex As Exception
                staffName = ""
            End Try
            DgvImg.Rows(ImgIndexNumber).Cells(1).Value = IdNumber & vbNewLine & staffName
            DgvImg.Rows(ImgIndexNumber).Height = 100

            Try
                ' Columns 1 to 6 of the image record fill grid cells 2 to 7 in order; for example,
                ' column 4 goes to cell 5. A zero-length array leaves an empty cell instead of an
                ' image.
                Dim StaffImageBinary As Byte() = tbimgs.Rows(0).Item(1)
                If StaffImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(2).Value = DBNull.Value
                Else
                    ms = New MemoryStream(StaffImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(2).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If

                Dim idFrontImageBinary As Byte() = tbimgs.Rows(0).Item(2)
                If idFrontImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(3).Value = DBNull.Value
                Else
                    ms = New MemoryStream(idFrontImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(3).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If

                Dim idBackImageBinary As Byte() = tbimgs.Rows(0).Item(3)
                If idBackImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(4).Value = DBNull.Value
                Else
                    ms = New MemoryStream(idBackImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(4).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If

                Dim PassportFrontImageBinary As Byte() = tbimgs.Rows(0).Item(4)
                If PassportFrontImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(5).Value = DBNull.Value
                Else
                    ms = New MemoryStream(PassportFrontImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(5).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If

                Dim PassportBackImageBinary As Byte() = tbimgs.Rows(0).Item(5)
                If PassportBackImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(6).Value = DBNull.Value
                Else
                    ms = New MemoryStream(PassportBackImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(6).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If

                Dim otherImageBinary As Byte() = tbimgs.Rows(0).Item(6)
                If otherImageBinary.Length = 0 Then
                    DgvImg.Rows(ImgIndexNumber).Cells(7).Value = DBNull.Value
                Else
                    ms = New MemoryStream(otherImageBinary)
                    DgvImg.Rows(ImgIndexNumber).Cells(7).Value = Image.FromStream(ms, True)
                    ms.Close()
                End If
                Try
                    Dim dr As OleDbDataReader = Nothing

                    ConnectOledb()
                    ' The ATM-card image comes from its own table over the shared connection and
                    ' goes into cell 8. An ID with no row there gets an empty cell.
                    Dim q As New OleDbCommand("SELECT IdCardNumber,AtmImg FROM " & DFAtmCardsTableName & " WHERE IdCardNumber=?", conDBM)
                    q.Parameters.AddWithValue("@IdCardNumber", IdNumber)
                    dr = q.ExecuteReader()
                    dr.Read()
                    If dr.HasRows Then
                        Dim by As Byte() = DirectCast(dr("AtmImg"), Byte())
                        Dim ms1 As New MemoryStream(by)
                        Dim bm As Image = Image.FromStream(ms1, True)
                        DgvImg.Rows(ImgIndexNumber).Cells(8).Value = bm
                    Else
                        DgvImg.Rows(ImgIndexNumber).Cells(8).Value = DBNull.Value
                    End If
                    DisConnectOledb()
                Catch ex As Exception
                    ' A failed lookup (no ATM-card table yet) frees the connection too, or
                    ' TimerConnection never frees the line for the next row.
                    DisConnectOledb()
                    DgvImg.Rows(ImgIndexNumber).Cells(8).Value = DBNull.Value
                End Try
            Catch
            End Try
            ' This line is reached even when an image fails to decode, because the inner catch
            ' swallows that error. Advancing here lets the next tick load the next ID.
            ImgIndexNumber = ImgIndexNumber + 1
            DgvImg.Refresh()
        Catch ex As Exception
            ' An ID whose record could not be read keeps its row, so the next ID has its own.
            ImgIndexNumber = ImgIndexNumber + 1
        End Try
    End Sub
#End Region

#Region "Timer"
    Private Sub TimerImagesView_Tick(sender As Object, e As EventArgs) Handles TimerImagesView.Tick
        If FreeLine = True Then
            ' Each completed load adds exactly one row, so with 3 IDs the worker keeps running
            ' until the grid holds 3 rows, and then the timer stops.
            If DgvImg.Rows.Count < IdsComboBox.Items.Count Then
                lblImgStatus.Text = "Records Loading..."
                If BackgroundWorkerImg.IsBusy() Then
                    BackgroundWorkerImg.Dispose()
                Else
                    BackgroundWorkerImg.RunWorkerAsync()
                End If
            Else
                TimerImagesView.Stop()
                lblImgStatus.Text = "Loading finished"
            End If
        End If
    End Sub
#End Region

#Region "Form Events"
    ''' <summary>
    ''' Stops loading before the form closes and asks any running load to cancel, so its completion
    ''' returns without touching the grid.
    ''' </summary>
    Private Sub ImagesRecords_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TimerImagesView.Stop()
        If BackgroundWorkerImg.IsBusy() Then
            If BackgroundWorkerImg.WorkerSupportsCancellation Then
                BackgroundWorkerImg.CancelAsync()
            End If
        End If
    End Sub

    Private Sub ImagesRecords_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ImgIndexNumber = 0
        DgvImg.Rows.Clear()
        DgvImg.DataSource = Nothing
        txtIdCardNumber.Text = Nothing
        txtIdCardNumber.Select()
    End Sub

    ''' <summary>
    ''' Resets the index, grid, search box and row count so the next opening starts empty.
    ''' </summary>
    Private Sub ImagesRecords_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ImgIndexNumber = 0
        DgvImg.Rows.Clear()
        DgvImg.DataSource = Nothing
        txtIdCardNumber.Text = Nothing
        GroupBoxRowQty.Text = "Rows : 0"
    End Sub

    ''' <summary>
    ''' Enter runs a search. Escape first clears the box and closes the form only when pressed on an
    ''' empty box.
    ''' </summary>
    Private Sub txtIdCardNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdCardNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnRetrieve.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            If txtIdCardNumber.Text.Length > 0 Then
                txtIdCardNumber.Text = Nothing
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the shared connection state on every tick, so FreeLine can be stale by up to one
    ''' interval of this timer.
    ''' </summary>
    Private Sub TimerConnection_Tick(sender As Object, e As EventArgs) Handles TimerConnection.Tick
        If conDBM.State = ConnectionState.Closed Then
            FreeLine = True
        Else
            FreeLine = False
        End If
    End Sub
#End Region

#Region "Mouse Events"

    ''' <summary>
    ''' Moving the mouse out of the form pauses loading. A click on the form or on a grid cell
    ''' resumes it at the current index, because ImgIndexNumber is kept.
    ''' </summary>
    Private Sub ImagesRecords_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        TimerImagesView.Stop()
    End Sub

    Private Sub DgvImg_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvImg.CellMouseClick
        TimerImagesView.Start()
    End Sub

    Private Sub ImagesRecords_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        TimerImagesView.Start()
    End Sub

#End Region

End Class
