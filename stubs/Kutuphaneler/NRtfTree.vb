' Stand-in for NRtfTree (Net.Sgoliver.NRtfTree.Util.ImageNode): ClassSoru.vb only declares a field
' of this type. It sits in System.Drawing.Util, which ClassSoru.vb reaches as Util through the
' project's Imports System.Drawing: a root namespace Net (NRtfTree's own) would hide System.Net
' from cls_ftpClass.vb's Net.FtpWebRequest, so ClassSoru.vb's Imports Net.Sgoliver.NRtfTree stays
' unresolved (warning BC40056, which the project does not report).
Namespace Global.System.Drawing.Util

    Public Class ImageNode
    End Class

End Namespace
