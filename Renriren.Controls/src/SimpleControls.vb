''' <summary>
''' A picture box of the Renriren set (no members of its own).
''' </summary>
Public Class PictureBox
    Inherits System.Windows.Forms.PictureBox
End Class

''' <summary>
''' A table layout panel of the Renriren set (no members of its own).
''' </summary>
Public Class TableLayoutPanel
    Inherits System.Windows.Forms.TableLayoutPanel
End Class

''' <summary>
''' A split container of the Renriren set (no members of its own).
''' </summary>
Public Class SplitContainer
    Inherits System.Windows.Forms.SplitContainer
End Class
