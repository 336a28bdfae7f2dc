Option Strict On
Option Explicit On


Partial Public Class WebFocusText

    '''<summary>
    '''AspFocusText1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AspFocusText1 As AspFocusText.AspFocusText

End Class
