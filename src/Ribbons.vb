''' <summary>
''' Converts two ribbon bit fields to and from the check boxes on the shared Form1 instance. Each
''' load function takes a value, reads one bit per check box and sets that box's Checked state. Each
''' save function reads the same boxes back into a UShort. A 12-bit field maps to CheckBox8 through
''' CheckBox19, and a 16-bit field maps to CheckBox20 through CheckBox35. Bit n always pairs with
''' the nth box of its range, so loading a value and then saving it, with no edits in between, gives
''' back the low bits that were loaded.
''' </summary>
Module Ribbons

    ''' <summary>
    ''' Sets CheckBox8 through CheckBox19 from bits 0 to 11 of the argument, in order. Bits 12 and
    ''' above are ignored. The function returns no value of its own.
    ''' </summary>
    Public Function ribbonsinnoh2load(ribbon2 As String)
        Dim ribbon12, ribbon13, ribbon14, ribbon15, ribbon16, ribbon17, ribbon18, ribbon19, ribbon20, ribbon21, ribbon22, ribbon23 As Byte

        ' The argument is a String, so the shift converts it to a number first, and the text must
        ' hold a whole number. Each mask leaves 0 or 1, and assigning that to Checked makes 1
        ' True.
        ribbon12 = CByte((ribbon2 >> 0) And 1)
        ribbon13 = CByte((ribbon2 >> 1) And 1)
        ribbon14 = CByte((ribbon2 >> 2) And 1)
        ribbon15 = CByte((ribbon2 >> 3) And 1)
        ribbon16 = CByte((ribbon2 >> 4) And 1)
        ribbon17 = CByte((ribbon2 >> 5) And 1)
        ribbon18 = CByte((ribbon2 >> 6) And 1)
        ribbon19 = CByte((ribbon2 >> 7) And 1)
        ribbon20 = CByte((ribbon2 >> 8) And 1)
        ribbon21 = CByte((ribbon2 >> 9) And 1)
        ribbon22 = CByte((ribbon2 >> 10) And 1)
        ribbon23 = CByte((ribbon2 >> 11) And 1)

        ' The order of these lines is the bit order, so bit 0 goes to CheckBox8 and bit 11 goes to
        ' CheckBox19.
        Form1.CheckBox8.Checked = ribbon12
        Form1.CheckBox9.Checked = ribbon13
        Form1.CheckBox10.Checked = ribbon14
        Form1.CheckBox11.Checked = ribbon15
        Form1.CheckBox12.Checked = ribbon16
        Form1.CheckBox13.Checked = ribbon17
        Form1.CheckBox14.Checked = ribbon18
        Form1.CheckBox15.Checked = ribbon19
        Form1.CheckBox16.Checked = ribbon20
        Form1.CheckBox17.Checked = ribbon21
        Form1.CheckBox18.Checked = ribbon22
        Form1.CheckBox19.Checked = ribbon23
    End Function

    ''' <summary>
    ''' Sets CheckBox20 through CheckBox35 from bits 0 to 15, in box order.
    ''' </summary>
    Public Function ribbonsinnoh1load(ribbon1 As String)
        Dim ribbon, ribbon3, ribbon4, ribbon5, ribbon6, ribbon7, ribbon8, ribbon9, ribbon10, ribbon11, ribbon24, ribbon25, ribbon26, ribbon27, ribbon28, ribbon29 As Byte

        ' The variable names do not follow the bit order (bit 2 is held in ribbon8), but each bit
        ' still reaches the box whose number is 20 plus the bit index.
        ribbon = CByte((ribbon1 >> 0) And 1)
        ribbon3 = CByte((ribbon1 >> 1) And 1)
        ribbon8 = CByte((ribbon1 >> 2) And 1)
        ribbon4 = CByte((ribbon1 >> 3) And 1)
        ribbon9 = CByte((ribbon1 >> 4) And 1)
        ribbon10 = CByte((ribbon1 >> 5) And 1)
        ribbon11 = CByte((ribbon1 >> 6) And 1)
        ribbon5 = CByte((ribbon1 >> 7) And 1)
        ribbon24 = CByte((ribbon1 >> 8) And 1)
        ribbon6 = CByte((ribbon1 >> 9) And 1)
        ribbon7 = CByte((ribbon1 >> 10) And 1)
        ribbon25 = CByte((ribbon1 >> 11) And 1)
        ribbon26 = CByte((ribbon1 >> 12) And 1)
        ribbon27 = CByte((ribbon1 >> 13) And 1)
        ribbon28 = CByte((ribbon1 >> 14) And 1)
        ribbon29 = CByte((ribbon1 >> 15) And 1)

        ' For example, an input of 5 sets bits 0 and 2, which checks CheckBox20 and CheckBox22 and
        ' clears the rest.
        Form1.CheckBox20.Checked = ribbon
        Form1.CheckBox21.Checked = ribbon3
        Form1.CheckBox22.Checked = ribbon8
        Form1.CheckBox23.Checked = ribbon4
        Form1.CheckBox24.Checked = ribbon9
        Form1.CheckBox25.Checked = ribbon10
        Form1.CheckBox26.Checked = ribbon11
        Form1.CheckBox27.Checked = ribbon5
        Form1.CheckBox28.Checked = ribbon24
        Form1.CheckBox29.Checked = ribbon6
        Form1.CheckBox30.Checked = ribbon7
        Form1.CheckBox31.Checked = ribbon25
        Form1.CheckBox32.Checked = ribbon26
        Form1.CheckBox33.Checked = ribbon27
        Form1.CheckBox34.Checked = ribbon28
        Form1.CheckBox35.Checked = ribbon29

    End Function

    ''' <summary>
    ''' Packs CheckBox8 through CheckBox19 into bits 0 to 11, the reverse of ribbonsinnoh2load.
    ''' </summary>
    Public Function ribbonsinnoh2save()
        Dim ribbon12, ribbon13, ribbon14, ribbon15, ribbon16, ribbon17, ribbon18, ribbon19, ribbon20, ribbon21, ribbon22, ribbon23 As Integer


        ' CInt of True is -1, and the And 1 reduces it to 1 before the shift. False gives 0.
        ribbon12 = ((CInt(Form1.CheckBox8.Checked)) And 1)
        ribbon13 = ((CInt(Form1.CheckBox9.Checked)) And 1) << 1
        ribbon14 = ((CInt(Form1.CheckBox10.Checked)) And 1) << 2
        ribbon15 = ((CInt(Form1.CheckBox11.Checked)) And 1) << 3
        ribbon16 = ((CInt(Form1.CheckBox12.Checked)) And 1) << 4
        ribbon17 = ((CInt(Form1.CheckBox13.Checked)) And 1) << 5
        ribbon18 = ((CInt(Form1.CheckBox14.Checked)) And 1) << 6
        ribbon19 = ((CInt(Form1.CheckBox15.Checked)) And 1) << 7
        ribbon20 = ((CInt(Form1.CheckBox16.Checked)) And 1) << 8
        ribbon21 = ((CInt(Form1.CheckBox17.Checked)) And 1) << 9
        ribbon22 = ((CInt(Form1.CheckBox18.Checked)) And 1) << 10
        ribbon23 = ((CInt(Form1.CheckBox19.Checked)) And 1) << 11

        ' Each term fills a different bit, so the addition acts as a bitwise Or. For example,
        ' CheckBox8 and CheckBox10 checked give 1 + 4 = 5. The highest possible sum is 4095.
        Return (CUShort(ribbon12 + ribbon13 + ribbon14 + ribbon15 + ribbon16 + ribbon17 + ribbon18 + ribbon19 + ribbon20 + ribbon21 + ribbon22 + ribbon23))
    End Function

    ''' <summary>
    ''' Packs CheckBox20 through CheckBox35 into bits 0 to 15, the reverse of ribbonsinnoh1load.
    ''' </summary>
    Public Function ribbonsinnoh1save()
        Dim ribbon, ribbon3, ribbon4, ribbon5, ribbon6, ribbon7, ribbon8, ribbon9, ribbon10, ribbon11, ribbon24, ribbon25, ribbon26, ribbon27, ribbon28, ribbon29 As Integer

        ' The variable names differ from those in the load function, but the box-to-bit pairing is
        ' the same: CheckBox20 plus n goes to bit n.
        ribbon = ((CInt(Form1.CheckBox20.Checked)) And 1)
        ribbon3 = ((CInt(Form1.CheckBox21.Checked)) And 1) << 1
        ribbon4 = ((CInt(Form1.CheckBox22.Checked)) And 1) << 2
        ribbon5 = ((CInt(Form1.CheckBox23.Checked)) And 1) << 3
        ribbon6 = ((CInt(Form1.CheckBox24.Checked)) And 1) << 4
        ribbon7 = ((CInt(Form1.CheckBox25.Checked)) And 1) << 5
        ribbon8 = ((CInt(Form1.CheckBox26.Checked)) And 1) << 6
        ribbon9 = ((CInt(Form1.CheckBox27.Checked)) And 1) << 7
        ribbon10 = ((CInt(Form1.CheckBox28.Checked)) And 1) << 8
        ribbon11 = ((CInt(Form1.CheckBox29.Checked)) And 1) << 9
        ribbon24 = ((CInt(Form1.CheckBox30.Checked)) And 1) << 10
        ribbon25 = ((CInt(Form1.CheckBox31.Checked)) And 1) << 11
        ribbon26 = ((CInt(Form1.CheckBox32.Checked)) And 1) << 12
        ribbon27 = ((CInt(Form1.CheckBox33.Checked)) And 1) << 13
        ribbon28 = ((CInt(Form1.CheckBox34.Checked)) And 1) << 14
        ribbon29 = ((CInt(Form1.CheckBox35.Checked)) And 1) << 15

        ' With all 16 boxes checked the sum is 65535, the largest value that fits in a UShort.
        Return (CUShort(ribbon + ribbon3 + ribbon4 + ribbon5 + ribbon6 + ribbon7 + ribbon8 + ribbon9 + ribbon10 + ribbon11 + ribbon24 + ribbon25 + ribbon26 + ribbon27 + ribbon28 + ribbon29))
    End Function
End Module
