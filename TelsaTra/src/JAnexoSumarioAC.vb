''' <summary>
''' Attachments of a joint-lesson summary: the same screen as JAnexoSumario, summaries of joint
''' lessons being stored with the other summaries.
''' </summary>
Public Class JAnexoSumarioAC
    Inherits JAnexoSumario
End Class
