' Runs the activation flow once and returns whether the software may be used. It loads a DkBuild
' and returns True at once if its key check passes. Otherwise it shows a trial or activation
' notice and, unless the user declines, repeats the activation prompt until a check passes or the
' user cancels. A load failure shows a library error and returns False.
Option Strict Off
Option Explicit On
Imports Sound_and_Direct_X.DkBuild
Public Class dreamKey

    Public Shared Function runDreamKey() As Boolean
    Dim dk As DkBuild
    Dim iJ, isTrialsLeft As Integer
    ' Cleared only by a No answer to the trial question, which skips the activation loop.
    Dim wantTrial As Boolean = True
    Dim kct, nag As Integer
    Dim isDKOK As Boolean = False
    Dim MsgStr1 As String = "This software needs to be activated"
    Dim MsgStr2 As String = "Please Activate Software"
    Dim MSGstr5 As String
    Dim MsgStr6 As String = "www.vendor.example"
    kct = 0
    iJ = -100
    Dim nagScreen As Boolean = False

    
        ' Starting at Ok keeps the loop's Cancel test unmet until a dialog sets nag.
        nag = MsgBoxResult.Ok
        dk = New DkBuild
        iJ = dk.loadDreamKey()
        
        If iJ > 0 Then
            
            isDKOK = dk.CheckDreamKey()
            If isDKOK Then
                nagScreen = True
                
            Else
           
                isTrialsLeft = dk.CheckTrialsLeft(kct)

                If isTrialsLeft > 0 Then
                    ' With trials left the result starts True, so it stays True if the user
                    ' declines or cancels; only a failed check inside the loop resets it.
                    nagScreen = True
                    MSGstr5 = "You may only use this software another " & isTrialsLeft & " times after which it must be activated." & Chr(13) + Chr(10) + Chr(13)
                        MSGstr5 &= "                     Would you like to activate this software now?"
                        ' The DialogResult is compared with MsgBoxResult values; No and Cancel
                        ' share numbers in both enums, and Option Strict Off allows the mix.
                        nag = MessageBox.Show(MSGstr5, "Activate Software?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    
                        If nag = MsgBoxResult.No Then wantTrial = False
                Else
                    
                    If kct >= 0 Then
                        System.Windows.Forms.MessageBox.Show(MsgStr1, MsgStr2, MessageBoxButtons.OK)
                    End If
                End If

                If wantTrial Then
                    ' PromptDreamKey's result chooses the branch: positive means a code was
                    ' entered, 0 means the prompt was cancelled, and anything else is an error.
                    Do
                        iJ = dk.PromptDreamKey(MsgStr6)
                        If iJ > 0 Then
                            nagScreen = dk.CheckDreamKey()
                            If nagScreen Then
                                System.Windows.Forms.MessageBox.Show("Congratulations, the activation was successful, you may now use this software whenever you wish.", "Activation Successful", MessageBoxButtons.OK)
                            Else
                                nag = MessageBox.Show("Sorry, The Activation Code was incorrect, click 'Retry' to try again or 'Cancel' to abort.", "Activation Failed", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
                            End If

                        ElseIf iJ = 0 Then
                            nag = MsgBoxResult.Cancel
                            System.Windows.Forms.MessageBox.Show("The software has not been activated. Next time you run this software follow the simple steps to activate it.", "Activation Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            nag = MessageBox.Show("Sorry, an error occurred while activating your software. Click 'Retry' to try again, if the problem persists restart your computer. Please notify us of this error, we apologise for any inconvenience.", "Activation Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
                        End If
                    Loop Until (nagScreen = True) Or (nag = MsgBoxResult.Cancel)
                End If
            End If
        Else
            ' Reached whenever loadDreamKey returns a non-positive value, that is, any version
            ' mismatch.
            System.Windows.Forms.MessageBox.Show("Sorry, a problem occurred while attempting to activate this software. Please check that the DreamKey slss.dll is provided and is the correct version, we apologise for any inconvenience caused.", "Activation DLL Problem!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        dk.unloadDreamKey()
        Return nagScreen
    End Function

End Class
