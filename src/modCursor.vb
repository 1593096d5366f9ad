Option Explicit On

Imports System.Runtime.InteropServices

''' <summary>
''' Replaces the system-wide arrow cursor, so the change outlasts the app unless RestoreLastCursor
''' runs.
''' </summary>
Module modCursor
    Private Declare Function LoadCursorFromFile Lib "user32" Alias "LoadCursorFromFileA" (ByVal lpFileName As String) As IntPtr
    Private Declare Function SetSystemCursor Lib "user32" (ByVal hcur As IntPtr, ByVal id As Integer) As Integer
    Private Declare Function CopyIcon Lib "user32" (ByVal hcur As IntPtr) As IntPtr

    ''' <summary>
    ''' Win32 id of the standard arrow cursor.
    ''' </summary>
    Private Const OCR_NORMAL = 32512
    Public OldCursor As IntPtr, NewCursor As IntPtr

    ' THIS SUB SHOULD BE CALLED WHEN YOU WANT TO START USING AN ANI CURSOR
    '(BEST TO CALL THIS IN YOUR MDI FORM'S SUB MAIN)
    Public Sub StartAnimatedCursor(ByVal AniFilePath As String)
        ' CALL THIS SUB AND PASS THE FULL PATH TO THE .ANI FILE PLEASE, THIS
        ' SUB WILL STORE THE ARROW CURSOR IN THE OLDCURSOR VARIABLE
        ' AND THEN LOAD A NEW CURSOR FROM THE FILE AND THEN SET THAT NEW
        ' CURSOR TO THE DEFAULT WINDOW CURSOR
        OldCursor = CopyIcon(Cursors.Arrow.Handle)
        NewCursor = LoadCursorFromFile(AniFilePath)
        ' SetSystemCursor takes over the handle it is given, which is why the old cursor is kept
        ' as a copy.
        SetSystemCursor(NewCursor, OCR_NORMAL)
    End Sub

    ' THIS SUB SHOULD BE CALLED WHEN YOU ARE DONE USING AN ANI CURSOR
    '(CALL THIS FROM THE MDI FORM OR FROM YOUR SPLASH SCREEN WHEN YOUR APP EXITS)
    Public Sub RestoreLastCursor()
        ' This hands OldCursor to the system, so each StartAnimatedCursor pairs with one
        ' restore.
        SetSystemCursor(OldCursor, OCR_NORMAL)
    End Sub
End Module
