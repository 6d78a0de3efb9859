Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmChosseRDP
    Inherits System.Windows.Forms.Form

    Public todo As String
    ''' <summary>
    ''' Makes the Activated handler open the personal form only on the first activation, not each
    ''' time the form regains focus.
    ''' </summary>
    Public start As Integer = 0



    ''' <summary>
    ''' Reads names from column 1 of jobArr at indices 1 through JobNum. The list is never cleared,
    ''' so a second fill call appends duplicates.
    ''' </summary>
    Public Sub filllist1()
        Dim i As Integer
        For i = 1 To JobNum
            lstJobs.Items.Add(jobArr(i, 1))
        Next
         
        Qty.Text = CStr(DefaultQty) 'Retreav the defult quantity to PrintJob Label.
    End Sub

    ''' <summary>
    ''' Same as filllist1 but reads the R arrays; calling both fills puts both sets in one list.
    ''' </summary>
    Public Sub filllist2()
        Dim i As Integer
        For i = 1 To JobNumR
            lstJobs.Items.Add(jobArrR(i, 1))
        Next

        Qty.Text = CStr(DefaultQty) 'Retreav the defult quantity to PrintJob Label.
    End Sub

    Private Sub frmChosseJobRDP_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        'Activate The Personal Button At Start
        If start = 0 Then
            start = 1
            If Personal = "yes" Then
                Call cmdPersonal_Click(Me, eventArgs)
            End If
        End If
    End Sub

    Private Sub frmChosseRDP_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim keyCode As Integer = eventArgs.KeyCode

        Select Case keyCode
            Case System.Windows.Forms.Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select

    End Sub

    Private Sub lstJobs_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstJobs.SelectedIndexChanged

        If lstJobs.Text <> "" Then
            ' With "set", a selection does nothing and the form stays open. Any value other than
            ' "set" or "get" cancels and closes.
            If todo = "set" Then
            ElseIf todo = "get" Then
                'Insert Qty
                If Not IsNumeric(Qty.Text) Then
                    Qty.Text = DefaultQty
                End If
                ' A non-numeric or zero quantity falls back to DefaultQty. Any positive blank
                ' count forces it to 1, e.g. Qty "5" with BlankQty "2" stores "1" and "2".
                If CInt(Qty.Text) = 0 Then
                    Qty.Text = DefaultQty
                End If
                If CLng(BlankQty.Text) > 0 Then
                    Qty.Text = 1
                End If
                ' Slot 0 holds the job name, 1 a source tag, 2 the quantity and 3 the blank count.
                getdet(0) = lstJobs.Text
                getdet(1) = ""
                getdet(2) = Qty.Text
                getdet(3) = BlankQty.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        End If
    End Sub

    Private Sub lstJobs_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstJobs.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' 13 is Enter.
        If KeyAscii = 13 Then
            If lstJobs.Text <> "" Then
                If Not IsNumeric(Qty.Text) Then
                    Qty.Text = DefaultQty
                End If
                If CInt(Qty.Text) = 0 Then
                    Qty.Text = DefaultQty
                End If
                If CLng(BlankQty.Text) > 0 Then
                    Qty.Text = 1
                End If
                getdet(0) = lstJobs.Text
                getdet(1) = ""
                getdet(2) = Qty.Text
                getdet(3) = BlankQty.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub cmdPersonal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPersonal.Click
        'Display Personal Button Form
        Dim frmChosseJobFile As New frmChosseJobFile

        frmChosseJobFile.filllist1()
        frmChosseJobFile.todo = "get"
         
        ' Disabling the list while the child dialog is open stops a selection from closing this
        ' form underneath it.
        lstJobs.Enabled = False
        If frmChosseJobFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            getdet(1) = "Personal"
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        frmChosseJobFile.Dispose()
        lstJobs.Enabled = True
    End Sub

    Private Sub cmdPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPlus.Click
        If Not IsNumeric(BlankQty.Text) Then BlankQty.Text = "0"
        BlankQty.Text = CLng(BlankQty.Text) + 1
    End Sub

    Private Sub cmdMinus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMinus.Click
        If Not IsNumeric(BlankQty.Text) Then BlankQty.Text = "0"
        ' Stops at zero so the blank count never goes negative.
        If BlankQty.Text = "0" Then Exit Sub
        BlankQty.Text = CLng(BlankQty.Text) - 1
    End Sub

End Class
