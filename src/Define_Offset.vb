Option Strict Off
Option Explicit On

Partial Module Define

    ''' <summary>
    ''' The nine offsets rise from 14 to 654, each larger than the one before.
    ''' </summary>
    Public Const TALDAVEX6000_PY1 As Integer = 14
    Public Const TALDAVEX6000_PY2 As Integer = 62
    Public Const TALDAVEX6000_PY3 As Integer = 272
    Public Const TALDAVEX6000_PY4 As Integer = 332
    Public Const TALDAVEX6000_PY5 As Integer = 404
    Public Const TALDAVEX6000_PY6 As Integer = 416
    Public Const TALDAVEX6000_PY7 As Integer = 512
    Public Const TALDAVEX6000_PY8 As Integer = 608
    Public Const TALDAVEX6000_PY9 As Integer = 654
    ''' <summary>
    ''' 654 + 140 = 794.
    ''' </summary>
    Public Const TALDAVEX6000_PYStrStart As Integer = TALDAVEX6000_PY9 + 140
    ''' <summary>
    ''' 794 + 210 = 1004, so this block starts right where the 210-wide one from PYStrStart ends.
    ''' </summary>
    Public Const TALDAVEX6000_PYStrStart_US As Integer = TALDAVEX6000_PY9 + 140 + 210

    ''' <summary>
    ''' 1004 + 210 = 1214, the end of the second 210-wide block.
    ''' </summary>
    Public Const TALDAVEX6000_PYMAX As Integer = TALDAVEX6000_PY9 + 140 + 210 + 210

    Public Const JZ_PY1 As Integer = 36

    Public Const RealData_PY1 As Integer = 69
    Public Const RealData_PY2 As Integer = 80
    Public Const RealData_PY3 As Integer = 163

End Module
