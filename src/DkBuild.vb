' Wraps the native slss.dll, whose exports are bound under private names, and builds a key check
' on top of it. loadDreamKey must run first: it fills keyMap, which CheckKeyChars reads, and
' checks the library's version. CheckDreamKey passes only when the library's own check returns 0
' and each of three character pairs agrees through keyMap. CharValue turns key characters into
' numbers for both that check and getActivationNumber.
Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices

Public Class DkBuild
    
    ''' <summary>
    ''' Each Declare binds a short export name; every call in this class passes the same key
    ''' identifier, 206.
    ''' </summary>
    Private Declare Function KeyVersion Lib "slss.dll" Alias "zv" () As Short
    Private Declare Function KeyChar Lib "slss.dll" Alias "zh" (ByVal keyId As Integer, ByVal position As Short, ByRef status As Short) As Char
    Private Declare Function KeyCheck Lib "slss.dll" Alias "zc" (ByVal keyId As Integer) As Short
    Private Declare Function KeyPrompt Lib "slss.dll" Alias "zu" (ByVal keyId As Integer, <MarshalAs(UnmanagedType.BStr)> ByVal url As String) As Short
    Private Declare Function KeyTrials Lib "slss.dll" Alias "zw" (ByVal keyId As Integer, ByVal count As Short) As Short
   
    ''' <summary>
    ''' Slots 0 to 31 are filled by loadDreamKey; slot 32 is never assigned and keeps the Integer
    ''' default.
    ''' </summary>
    Private keyMap(32) As Integer 
    ''' <summary>
    ''' Returns 1 only when KeyVersion reports exactly 27, -1 for a higher value and -2 for a lower
    ''' one. keyMap is filled before the test, so it is ready whatever the result.
    ''' </summary>
    Public Function loadDreamKey() As Short
        ' Each index 0 to 31 receives a distinct value from 0 to 31, so the table is a
        ' permutation.
        keyMap(0) = 17
        keyMap(1) = 5
        keyMap(2) = 19
        keyMap(3) = 31
        keyMap(4) = 27
        keyMap(5) = 23
        keyMap(6) = 9
        keyMap(7) = 12
        keyMap(8) = 0
        keyMap(9) = 14
        keyMap(10) = 11
        keyMap(11) = 13
        keyMap(12) = 25
        keyMap(13) = 20
        keyMap(14) = 22
        keyMap(15) = 21
        keyMap(16) = 18
        keyMap(17) = 28
        keyMap(18) = 3
        keyMap(19) = 8
        keyMap(20) = 26
        keyMap(21) = 15
        keyMap(22) = 1
        keyMap(23) = 24
        keyMap(24) = 6
        keyMap(25) = 10
        keyMap(26) = 2
        keyMap(27) = 30
        keyMap(28) = 29
        keyMap(29) = 16
        keyMap(30) = 7
        keyMap(31) = 4
                    
        Dim version As Integer
        version = KeyVersion()
        If version > 27 Then
            loadDreamKey = -1
        ElseIf version < 27 Then
            loadDreamKey = -2
        Else
            loadDreamKey = 1
        End If
        
    End Function
    ''' <summary>
    ''' Has no body; runDreamKey calls it once on every path before returning.
    ''' </summary>
    Public Sub unloadDreamKey()
    End Sub
    
    ''' <summary>
    ''' Case-insensitive: digits give 0 to 9, and letters give 10 to 31 in order, skipping I, O, S
    ''' and Z, which read as 1, 0, 5 and 2. So "k" gives 19 and "O" gives 0. Any other input,
    ''' including an empty or longer string, gives 32, which still indexes inside keyMap.
    ''' </summary>
    Private Function CharValue(ByVal ch As String) As Integer
    Dim value As Integer = 32
    
        If ch = "0" Or ch = "O" Or ch = "o" Then
            value = 0
        ElseIf ch = "1" Or ch = "I" Or ch = "i" Then
            value = 1
        ElseIf ch = "2" Or ch = "Z" Or ch = "z" Then
            value = 2
        ElseIf ch = "3" Then
            value = 3
        ElseIf ch = "4" Then
            value = 4
        ElseIf ch = "5" Or ch = "S" Or ch = "s" Then
            value = 5
        ElseIf ch = "6" Then
            value = 6
        ElseIf ch = "7" Then
            value = 7
        ElseIf ch = "8" Then
            value = 8
        ElseIf ch = "9" Then
            value = 9
        ElseIf ch = "A" Or ch = "a" Then
            value = 10
        ElseIf ch = "B" Or ch = "b" Then
            value = 11
        ElseIf ch = "C" Or ch = "c" Then
            value = 12
        ElseIf ch = "D" Or ch = "d" Then
            value = 13
        ElseIf ch = "E" Or ch = "e" Then
            value = 14
        ElseIf ch = "F" Or ch = "f" Then
            value = 15
        ElseIf ch = "G" Or ch = "g" Then
            value = 16
        ElseIf ch = "H" Or ch = "h" Then
            value = 17
        ElseIf ch = "J" Or ch = "j" Then
            value = 18
        ElseIf ch = "K" Or ch = "k" Then
            value = 19
        ElseIf ch = "L" Or ch = "l" Then
            value = 20
        ElseIf ch = "M" Or ch = "m" Then
            value = 21
        ElseIf ch = "N" Or ch = "n" Then
            value = 22
        ElseIf ch = "P" Or ch = "p" Then
            value = 23
        ElseIf ch = "Q" Or ch = "q" Then
            value = 24
        ElseIf ch = "R" Or ch = "r" Then
            value = 25
        ElseIf ch = "T" Or ch = "t" Then
            value = 26
        ElseIf ch = "U" Or ch = "u" Then
            value = 27
        ElseIf ch = "V" Or ch = "v" Then
            value = 28
        ElseIf ch = "W" Or ch = "w" Then
            value = 29
        ElseIf ch = "X" Or ch = "x" Then
            value = 30
        ElseIf ch = "Y" Or ch = "y" Then
            value = 31
        End If
   
    CharValue = value
    End Function
    
    ''' <summary>
    ''' For zero or a negative fa the DLL is not called and 0 is returned.
    ''' </summary>
    Public Function CheckTrialsLeft(ByVal fa As Integer) As Integer
        CheckTrialsLeft = 0
        If fa > 0 Then CheckTrialsLeft = KeyTrials(206, fa)
    End Function
    ''' <summary>
    ''' For index 1 to 3, the value of the character at index+3 is looked up in keyMap and must
    ''' equal the value of the character at index. The result is 0 when all three pairs agree and
    ''' otherwise counts the mismatches. A failed first read sets -1, but later pairs still run and
    ''' can add to it.
    ''' </summary>
    Private Function CheckKeyChars() As Integer
    Dim firstChar, secondChar As String
    Dim secondValue, matches, mapped, firstValue, status As Integer
    Dim position, index As Short
        CheckKeyChars = 0
        matches = 0
        For index = 1 To 3
            position = index
            firstChar = KeyChar(206, position, status)
            If status = 1 Then
                firstValue = CharValue(firstChar)
                position = index + 3
                secondChar = KeyChar(206, position, status)
                ' The status of this second read is not checked; the character is converted either
                ' way.
                secondValue = CharValue(secondChar)
                mapped = keyMap(secondValue)
                If mapped <> firstValue Then
                    CheckKeyChars = CheckKeyChars + 1
                Else
                    matches = matches + 1
                End If
            Else
                CheckKeyChars = -1
            End If
        Next index
    End Function 
    
    ''' <summary>
    ''' Both checks always run, and any non-zero result from either, including -1 from
    ''' CheckKeyChars, gives False.
    ''' </summary>
    Public Function CheckDreamKey() As Boolean
    Dim failures, passes, result As Integer
        failures = 0
        passes = 0
        result = KeyCheck(206)
        If result <> 0 Then
            failures = failures + 1
        Else
            passes = passes + 1
        End If
        
        result = CheckKeyChars()
        If result <> 0 Then
            failures = failures + 1
        Else
            passes = passes + 1
        End If
        
        If failures = 0 Then
            CheckDreamKey = True
        Else
            CheckDreamKey = False
        End If
           
    End Function
    
    Public Function PromptDreamKey(ByVal ft As String) As Integer
    Dim url As String
     
        PromptDreamKey = -100
            If ft = "" Then
                PromptDreamKey = KeyPrompt(206, "")
            Else
                url = ft
                PromptDreamKey = KeyPrompt(206, url)
            End If
    End Function
       
    ''' <summary>
    ''' Reports the character at position 0 reversed on the 0 to 31 scale: "Y" (31) gives 0, "0"
    ''' gives 31, and an unrecognised character (32) gives -1. A failed read sets 0. The return
    ''' value is the read status, 1 on success.
    ''' </summary>
    Public Function getActivationNumber(ByRef ActiVarNumber As Integer) As Integer
    Dim status As Integer = 0
    Dim keyText As String
        keyText = KeyChar(206, 0, status)
        If status = 1 Then
            ActiVarNumber = 31 - CharValue(keyText)
        Else
            ActiVarNumber = 0
        End If
        getActivationNumber = status
    End Function
   
    
End Class
