Public Class Feedback

End Class
