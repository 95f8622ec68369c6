Option Strict Off
Option Explicit On

Imports System.Math
Imports ShinkoComm_V100.shkComm
Imports ShinkoComm_V100.PLUTO
Imports ShinkoComm_V100.SHIN
Imports BRAMELIA.InfCommon
Imports BRAMELIA.modDeclare

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

End Class
