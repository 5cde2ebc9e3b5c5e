Public Class frmMsgSaveChk
    Inherits Form
End Class
