' Declares an empty class; string comparisons in this file ignore letter case.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class frmBackImages

End Class
