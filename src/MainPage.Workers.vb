' Runs the background receive workers for the channels at indices 3 through 7 and reports on the
' channel at index 2 when its worker ends; it also keeps the eight rich text boxes scrolled to
' their end. Each DoWork handler reads the channel's recive_start_mode and hands the worker and
' its event args to one of three receive routines. Each ProgressChanged handler forwards the
' percentage to Progress_Change with the channel index. The matching RunWorkerCompleted handler
' writes any error into that channel's box and calls Run_Worker_Completed. Worker BW_ReciveDataN
' always works on channel index N-1, and on RichText(N-1) for output.
Imports System.ComponentModel

Partial Public Class MainPage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only an error or a cancellation leads to Run_Worker_Completed(2). A run that returns
    ''' normally passes both checks and leaves the channel state untouched.
    ''' </summary>
    Private Sub BW_ReciveData3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData3.RunWorkerCompleted
        ' The error test comes first, so a run that threw shows its message even if cancellation
        ' was also requested. The error message replaces the box's text rather than being
        ' appended.
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(2).Text = e.Error.Message
            Run_Worker_Completed(2)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(2)
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 selects Recive_Data, 2 selects the condition-based auto receive, and 3 the plain auto
    ''' receive. Any other value returns at once without error or cancel, so the completed handler
    ''' does nothing for that run.
    ''' </summary>
    Private Sub BW_ReciveData4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW_ReciveData4.DoWork
        ' The worker that raised the event is passed on, so the routine acts on this run's worker
        ' and its DoWorkEventArgs.
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        If recive_start_mode(3) = 1 Then
            Recive_Data(3, worker, e)
        ElseIf recive_start_mode(3) = 2 Then
            Recive_Data_AutoReceive_Condition(3, worker, e)
        ElseIf recive_start_mode(3) = 3 Then
            Recive_Data_AutoReceive(3, worker, e)
        End If
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it. The percentage can therefore
    ''' reach the form through Progress_Change, tagged with channel index 3.
    ''' </summary>
    Private Sub BW_ReciveData4_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BW_ReciveData4.ProgressChanged
        Progress_Change(3, e.ProgressPercentage)
    End Sub

    Private Sub BW_ReciveData4_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData4.RunWorkerCompleted
        ' A cancelled run, or one that failed with its message shown, calls Run_Worker_Completed. A
        ' run that ends by returning leaves the channel state as it is here.
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(3).Text = e.Error.Message
            Run_Worker_Completed(3)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(3)
        End If
    End Sub

    ''' <summary>
    ''' Same mode dispatch as the other workers, here for channel index 4. recive_start_mode(4) is
    ''' read once per branch test while the worker thread runs.
    ''' </summary>
    Private Sub BW_ReciveData5_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW_ReciveData5.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        If recive_start_mode(4) = 1 Then
            Recive_Data(4, worker, e)
        ElseIf recive_start_mode(4) = 2 Then
            Recive_Data_AutoReceive_Condition(4, worker, e)
        ElseIf recive_start_mode(4) = 3 Then
            Recive_Data_AutoReceive(4, worker, e)
        End If
    End Sub

    Private Sub BW_ReciveData5_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BW_ReciveData5.ProgressChanged
        Progress_Change(4, e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' Error text lands in RichText(4). The TextChanged handler for that box then scrolls it to
    ''' show the message.
    ''' </summary>
    Private Sub BW_ReciveData5_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData5.RunWorkerCompleted
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(4).Text = e.Error.Message
            Run_Worker_Completed(4)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(4)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches channel index 5 to the receive routine chosen by its start mode. A mode outside 1
    ''' to 3 ends the run with no work.
    ''' </summary>
    Private Sub BW_ReciveData6_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW_ReciveData6.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        If recive_start_mode(5) = 1 Then
            Recive_Data(5, worker, e)
        ElseIf recive_start_mode(5) = 2 Then
            Recive_Data_AutoReceive_Condition(5, worker, e)
        ElseIf recive_start_mode(5) = 3 Then
            Recive_Data_AutoReceive(5, worker, e)
        End If
    End Sub

    Private Sub BW_ReciveData6_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BW_ReciveData6.ProgressChanged
        Progress_Change(5, e.ProgressPercentage)
    End Sub

    Private Sub BW_ReciveData6_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData6.RunWorkerCompleted
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(5).Text = e.Error.Message
            Run_Worker_Completed(5)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(5)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches channel index 6 by recive_start_mode(6), following the same pattern as the other
    ''' workers.
    ''' </summary>
    Private Sub BW_ReciveData7_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW_ReciveData7.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        If recive_start_mode(6) = 1 Then
            Recive_Data(6, worker, e)
        ElseIf recive_start_mode(6) = 2 Then
            Recive_Data_AutoReceive_Condition(6, worker, e)
        ElseIf recive_start_mode(6) = 3 Then
            Recive_Data_AutoReceive(6, worker, e)
        End If
    End Sub

    Private Sub BW_ReciveData7_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BW_ReciveData7.ProgressChanged
        Progress_Change(6, e.ProgressPercentage)
    End Sub

    Private Sub BW_ReciveData7_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData7.RunWorkerCompleted
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(6).Text = e.Error.Message
            Run_Worker_Completed(6)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(6)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches channel index 7, the last channel, by recive_start_mode(7).
    ''' </summary>
    Private Sub BW_ReciveData8_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW_ReciveData8.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        If recive_start_mode(7) = 1 Then
            Recive_Data(7, worker, e)
        ElseIf recive_start_mode(7) = 2 Then
            Recive_Data_AutoReceive_Condition(7, worker, e)
        ElseIf recive_start_mode(7) = 3 Then
            Recive_Data_AutoReceive(7, worker, e)
        End If
    End Sub

    Private Sub BW_ReciveData8_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BW_ReciveData8.ProgressChanged
        Progress_Change(7, e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' An error or a cancellation both end in Run_Worker_Completed(7); only the error path writes
    ''' text first.
    ''' </summary>
    Private Sub BW_ReciveData8_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BW_ReciveData8.RunWorkerCompleted
        If Not (e.Error Is Nothing) Then
            'An error happened.
            RichText(7).Text = e.Error.Message
            Run_Worker_Completed(7)
        ElseIf e.Cancelled = True Then
            'Return Worker State
            Run_Worker_Completed(7)
        End If
    End Sub

    ''' <summary>
    ''' Each text change moves the caret to the end and scrolls to it, so the newest output stays in
    ''' view. This includes error messages set by the completed handlers. Box RichTextBox1 pairs
    ''' with RichText(0), and so on up to box 8 and index 7.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        RichText(0).SelectionStart = RichText(0).TextLength
        RichText(0).ScrollToCaret()
    End Sub

    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox2.TextChanged
        RichText(1).SelectionStart = RichText(1).TextLength
        RichText(1).ScrollToCaret()
    End Sub
    Private Sub RichTextBox3_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox3.TextChanged
        RichText(2).SelectionStart = RichText(2).TextLength
        RichText(2).ScrollToCaret()
    End Sub
    Private Sub RichTextBox4_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox4.TextChanged
        RichText(3).SelectionStart = RichText(3).TextLength
        RichText(3).ScrollToCaret()
    End Sub
    Private Sub RichTextBox5_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox5.TextChanged
        RichText(4).SelectionStart = RichText(4).TextLength
        RichText(4).ScrollToCaret()
    End Sub
    Private Sub RichTextBox6_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox6.TextChanged
        RichText(5).SelectionStart = RichText(5).TextLength
        RichText(5).ScrollToCaret()
    End Sub
    Private Sub RichTextBox7_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox7.TextChanged
        RichText(6).SelectionStart = RichText(6).TextLength
        RichText(6).ScrollToCaret()
    End Sub
    Private Sub RichTextBox8_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox8.TextChanged
        RichText(7).SelectionStart = RichText(7).TextLength
        RichText(7).ScrollToCaret()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component list
        ' throws. Components are released only when disposing is True, meaning an explicit Dispose
        ' call rather than finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
