' Stands in for Microsoft.VisualBasic.PowerPacks: the two type names the program declares (nothing of them is called).
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class LineShape
        Inherits System.ComponentModel.Component
    End Class

    Namespace Printing
        Public Class PrintForm
            Inherits System.ComponentModel.Component
        End Class
    End Namespace

End Namespace
