' Declares two shared fields: a string and an 18-slot string array.
Option Strict Off
Option Explicit On 
Module mdlVerwaltFb
	
	Public PrintToErGeb As String
	Public Persodat(17) As String
End Module
