Public Class sincroForm
    Inherits TemplateForm20
End Class
