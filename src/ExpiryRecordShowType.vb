''' <summary>
''' Shows six boolean user settings (Active, Cancel, Vacation, Sick, Transfer, Escapee) as
''' checkboxes and writes them back when the form closes. Loading copies each setting into its
''' same-named checkbox. Closing copies each checkbox back, saves the settings, then calls
''' Home.Rloadform.
''' </summary>
Public Class ExpiryRecordShowType
    ''' <summary>
    ''' Each checkbox is set to exactly its setting's value, so a False setting leaves it unchecked.
    ''' </summary>
    Private Sub ExpiryRecordShowType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.Active = True Then
            CheckBoxActive.Checked = True
        Else
            CheckBoxActive.Checked = False
        End If

        If My.Settings.Cancel = True Then
            CheckBoxCancel.Checked = True
        Else
            CheckBoxCancel.Checked = False
        End If

        If My.Settings.Vacation = True Then
            CheckBoxVacation.Checked = True
        Else
            CheckBoxVacation.Checked = False
        End If

        If My.Settings.Sick = True Then
            CheckBoxSick.Checked = True
        Else
            CheckBoxSick.Checked = False
        End If

        If My.Settings.Transfer = True Then
            CheckBoxTransfer.Checked = True
        Else
            CheckBoxTransfer.Checked = False
        End If


        If My.Settings.Escapee = True Then
            CheckBoxEscapee.Checked = True
        Else
            CheckBoxEscapee.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This runs on every close, so any checkbox change is always kept; there is no path that
    ''' discards edits.
    ''' </summary>
    Private Sub ExpiryRecordShowType_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If CheckBoxActive.Checked = True Then
            My.Settings.Active = True
        Else
            My.Settings.Active = False
        End If

        If CheckBoxCancel.Checked = True Then
            My.Settings.Cancel = True
        Else
            My.Settings.Cancel = False
        End If

        If CheckBoxVacation.Checked = True Then
            My.Settings.Vacation = True
        Else
            My.Settings.Vacation = False
        End If

        If CheckBoxSick.Checked = True Then
            My.Settings.Sick = True
        Else
            My.Settings.Sick = False
        End If


        If CheckBoxTransfer.Checked = True Then
            My.Settings.Transfer = True
        Else
            My.Settings.Transfer = False
        End If


        If CheckBoxEscapee.Checked = True Then
            My.Settings.Escapee = True
        Else
            My.Settings.Escapee = False
        End If

        ' Without Save, the changes would hold only for the current run of the program.
        My.Settings.Save()

        ' This runs after the settings are saved, so anything it reads from them sees the new
        ' choices.
        Home.Rloadform()


    End Sub
End Class
