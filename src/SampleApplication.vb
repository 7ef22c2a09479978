' Declares an empty public class with no members, inside a namespace sharing its name.
Namespace SampleApplication
Public Class SampleApplication

End Class
End Namespace
