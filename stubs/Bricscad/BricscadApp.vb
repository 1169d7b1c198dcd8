' Stand-in for BricsCAD's automation objects (the host program). It holds a drawing in memory,
' records what it receives and prints each as a "BricsCAD:" line. It is not BricsCAD.
Namespace BricscadApp
    <Runtime.InteropServices.ProgId("BricscadApp.AcadApplication.21.0")>
    Public Class AcadApplication
    End Class
End Namespace
Namespace BricscadDb
End Namespace
