Imports Microsoft.VisualBasic.PowerPacks
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class PanelDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' This starts as False each time the form is created.
    ''' </summary>
    Dim inputTypeDownKey As Boolean
    'Adds tooltips

End Class
