''' <summary>
''' Holds state shared between forms plus a table of named integer values. The Setup form's OK
''' handler sets DialogOK to True and copies its address, port and service fields into the three
''' strings. Its Cancel handler sets DialogOK to False and leaves the strings alone. So the strings
''' hold fresh input only when DialogOK is True.
''' </summary>
Module Globals
''' <summary>
''' Defaults to False and is changed only by Setup's two buttons. Setup_Load does not reset it, so
''' closing the form another way keeps the previous value.
''' </summary>
Public DialogOK As Boolean
Public gaddress As String
''' <summary>
''' Stored as text and checked only for being non-empty, so it may hold a non-numeric port.
''' </summary>
Public gport As String
Public gservice As String

''' <summary>
''' Private named values for control characters, visible only inside this module.
''' </summary>
Private Const bel As Integer = 7
Private Const bs As Integer = 8
Private Const ht As Integer = 9
Private Const lf As Integer = 10
Private Const vt As Integer = 11
Private Const ff As Integer = 12
Private Const cr As Integer = 13
Private Const can As Integer = 24
Private Const em As Integer = 25
Private Const enq As Integer = 5

''' <summary>
''' Declared As Object rather than Const, so each is a boxed Integer in a public field that any code
''' can reassign.
''' </summary>
Public Tabkey As Object = 235
Public Backtab As Object = 15
Public KeypadTab As Object = 204
Public KeypadShiftTab As Object = 214
Public SetTabStop As Object = 120
Public ClearTabStop As Object = 167
Public ClearAllTabStop As Object = 122
Public ShiftReturn As Object = 178
Public ControlReturn As Object = 177
Public Insert As Object = 82
Public InsertLine As Object = 146
Public InsertMode As Object = 162
Public ClearCursorEndText_Fields As Object = 168
Public ClearCursorEndLine_Field As Object = 121
Public ClearMemory_Fields As Object = 46
Public Delete As Object = 83
Public DeleteLine As Object = 147
Public Break As Object = 179

Public F1 As Object = 59
Public F2 As Object = 60
Public F3 As Object = 61
Public F4 As Object = 62
Public F5 As Object = 63
Public F6 As Object = 64
Public F7 As Object = 65
Public F8 As Object = 66
Public F9 As Object = 67
Public F10 As Object = 68
Public F11 As Object = 133
Public F12 As Object = 134
Public F13 As Object = 181
Public F14 As Object = 182
Public F15 As Object = 183
Public F16 As Object = 184
Public SF1 As Object = 84
Public SF2 As Object = 85
Public SF3 As Object = 86
Public SF4 As Object = 87
Public SF5 As Object = 88
Public SF6 As Object = 89
Public SF7 As Object = 90
Public SF8 As Object = 91
Public SF9 As Object = 92
Public SF10 As Object = 93
Public SF11 As Object = 135
Public SF12 As Object = 136
Public SF13 As Object = 185
Public SF14 As Object = 186
Public SF15 As Object = 187
Public SF16 As Object = 188

Public CursorHome As Object = 71
Public CursorEnd As Object = 79

Public CursorUp As Object = 72
Public CursorLeft As Object = 75
Public CursorRight As Object = 77
Public CursorDown As Object = 80
Public RollUp As Object = 152
Public RollDown As Object = 160
Public ShiftRollUp As Object = 170
Public ShiftRollDown As Object = 169
Public NextPage As Object = 81
Public PreviousPage As Object = 73
Public ShiftNextPage As Object = 161
Public ShiftPreviousPage As Object = 153

Public Cpy As Object = 215
Public Pste As Object = 216
Public SelDown As Object = 229
Public SelUp As Object = 230
Public SelRight As Object = 231
Public SelLeft As Object = 232


End Module
