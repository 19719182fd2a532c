' Resets the staff details form by clearing its in-memory value arrays, photo slots and labels,
' and reloads the record table to count its rows. CountRecordQty fills ReadRecordDataTable through
' the connection opened by ConnectOledb and closes it in every case. If loading fails, it falls
' back to ClearFormDetails. ClearAllPhotos and ClearFormDetails blank the same five document
' picture boxes, but only ClearAllPhotos also empties ImgArrays.
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets fixed slots: indexes 0 to 3 of Arraydate, 0 to 14 of ArrayDouble and 0 to 1 of
    ''' ArrayInteger, so each array must hold at least that many elements; assigning Nothing gives
    ''' each slot its type's default value.
    ''' </summary>
    Public Sub ClearArrays()

        Arraydate(0) = Nothing
        Arraydate(1) = Nothing
        Arraydate(2) = Nothing
        Arraydate(3) = Nothing

        ArrayDouble(0) = Nothing
        ArrayDouble(1) = Nothing
        ArrayDouble(2) = Nothing
        ArrayDouble(3) = Nothing
        ArrayDouble(4) = Nothing
        ArrayDouble(5) = Nothing
        ArrayDouble(6) = Nothing
        ArrayDouble(7) = Nothing
        ArrayDouble(8) = Nothing
        ArrayDouble(9) = Nothing
        ArrayDouble(10) = Nothing
        ArrayDouble(11) = Nothing
        ArrayDouble(12) = Nothing
        ArrayDouble(13) = Nothing
        ArrayDouble(14) = Nothing

        ArrayInteger(0) = Nothing
        ArrayInteger(1) = Nothing
    End Sub
    Public Sub ClearAllPhotos()
        ImgArrays(0) = Nothing
        ImgArrays(1) = Nothing
        ImgArrays(2) = Nothing
        ImgArrays(3) = Nothing

        PictureBoxIdFront.Image = Nothing
        PictureBoxIdBack.Image = Nothing
        PictureBoxPassportFront.Image = Nothing
        PictureBoxPassportBack.Image = Nothing
        PictureBoxAtmCard.Image = Nothing
    End Sub
    Public Sub CountRecordQty()
        Try
            ' Emptying the table first keeps Fill from adding to rows left by an earlier call,
            ' which would inflate the count.
            ReadRecordDataTable.Clear()
            ConnectOledb()
            ' The table name is joined straight into the SQL text, and ordering by ID fixes the
            ' row order in ReadRecordDataTable.
            Dim oledbDataAdapter2 As New OleDbDataAdapter("select * from " + DFRecordsTblName + " order by ID", conDBM)
            oledbDataAdapter2.Fill(ReadRecordDataTable)
            ' For example, a table holding 12 records gives ReadTotalRecordsQty = 12.
            ReadTotalRecordsQty = ReadRecordDataTable.Rows.Count

        Catch ex As Exception

            ' On any failure the form is blanked and a beep plays. ReadTotalRecordsQty is set to
            ' the rows the table holds after the failure.
            ReadTotalRecordsQty = ReadRecordDataTable.Rows.Count
            ClearFormDetails()
            System.Media.SystemSounds.Beep.Play()

        Finally
            ' Runs after both success and failure, so the connection is always closed.
            DisConnectOledb()
        End Try
    End Sub
    Public Sub ClearFormDetails()
        PictureBoxIdFront.Image = Nothing
        PictureBoxIdBack.Image = Nothing
        PictureBoxPassportFront.Image = Nothing
        PictureBoxPassportBack.Image = Nothing
        PictureBoxAtmCard.Image = Nothing
        lblName.Text = Nothing
        lblDob.Text = Nothing
        lblMobile.Text = Nothing
        lblAddress.Text = Nothing
        lblNationality.Text = Nothing
        lblGender.Text = Nothing
        lblRelated.Text = Nothing
        lblFingerPrint.Text = Nothing
        lblGroup.Text = Nothing
        lblSubGroup.Text = Nothing
        lblPassport.Text = Nothing
        lblPassExpDate.Text = Nothing
        lblPassLeftDays.Text = Nothing
        lblJoinDate.Text = Nothing
        lblGrad.Text = Nothing
        lblIdCard.Text = Nothing
        lblIdExpDate.Text = Nothing
        lblIdLeftDays.Text = Nothing
        lblPresent.Text = Nothing
        lblAboutUs.Text = Nothing
        ' Resets the position counter to "0 / 0".
        lblSerialNumbers.Text = "0" + " / " + "0"


        PicEmployeeImg.Image = Nothing
        lblWorkExperience.Text = Nothing
    End Sub

End Class
