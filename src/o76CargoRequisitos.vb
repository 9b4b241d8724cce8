Option Strict Off
Option Explicit On

Friend Class o76CargoRequisitos
End Class
