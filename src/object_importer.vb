Module object_importer
	' import_object() import_byte() import_nibble()
	' add_lead_char() reverse()

	Function import_object(ByRef a() As Byte) As String
		'use import_byte() to convert byteserary to HEXstring
		' Indata: a() Outdata: import_object()
		Dim s, h As String
		Dim i As Integer
		s = "" : h = ""
		' An empty array gives an empty string.
		For i = 0 To a.Length - 1
			h = import_byte(a(i))
			s = s & h
		Next i

		Return s
	End Function

	Function import_byte(ByVal b As Byte) As String
		'convert one byte to HEXstring
		'Indata: b Outdata: z (import_byte)
		Dim z As String
		' Low nibble comes first, then high: &H3A gives "A3". Each nibble is below 16, so every
		' byte yields exactly two digits.
		z = Hex(b And &HFS) & Hex(b \ 16)
		Return z
	End Function

	Function import_nibble(ByVal b As Byte) As String
		'convert one nibble to Hexstring
		' Indata: b (sum(b)=0) Outdata: z (import_nibble)
		Dim z As String
		z = Hex(b And &HFS)
		Return z
	End Function

	Function add_lead_char(ByRef h As String, ByVal n As Integer, ByVal c As Char) As String
		'add to string h leading c to total n length.
		'Indata: h,n,c  Outdata: add_ lead_char
		Dim a, s As String
		Dim i As Integer
		a = ""

		' If h is already n long or longer, the loop never runs and h comes back untruncated.
		For i = 1 To (n - Len(h))
			a = a & c
		Next i

		s = a & h
		Return s
	End Function

	Function reverse(ByVal s As String) As String
		'make reverse string of s. Indata: s  Outdata: reverse
		Dim a As String
		Dim i As Integer

		a = ""

		For i = 1 To Len(s)
			a = Mid(s, i, 1) & a
		Next i

		Return a
	End Function
End Module
