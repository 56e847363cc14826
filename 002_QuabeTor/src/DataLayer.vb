' Declares the public class DataLayer, which has no members.
Option Explicit On 

Public Class DataLayer

End Class
