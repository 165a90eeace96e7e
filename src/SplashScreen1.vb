''' <summary>
''' Declares an empty splash screen form class with no members.
''' </summary>
Friend Class SplashScreen1

End Class
