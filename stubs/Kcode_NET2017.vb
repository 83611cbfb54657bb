' Stand-in for the helper program that the converter embeds as Project1.Kcode_NET2017.EXE and
' starts from its helper button. The real helper is another program that can't be had here: this
' one only says what it is and ends.
Module Kcode_NET2017
    Sub Main()
        Console.WriteLine("Kcode_NET2017 stand-in: the helper program is not part of this project.")
    End Sub
End Module
