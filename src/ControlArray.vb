''' <summary>
''' Gathers the numbered check boxes, radio buttons and txtch text boxes of the default
''' frmMain_USB_HYBRID_32 instance into zero-based arrays, so other code can reach them by index in
''' loops. The 32 check boxes and 32 radio buttons are each split into four consecutive groups of
''' eight. The four text boxes form one array. The arrays are filled when the module's fields are
''' first initialized, so they hold the controls of the default form instance that exists at that
''' moment.
''' </summary>
Module ControlArray
    ''' <summary>
    ''' Element i of myCheckBoxenN is CheckBox number 8*(N-1)+i+1, so myCheckBoxen1(7) is CheckBox8.
    ''' </summary>
    Public myCheckBoxen1() As CheckBox = {frmMain_USB_HYBRID_32.CheckBox1, frmMain_USB_HYBRID_32.CheckBox2,
            frmMain_USB_HYBRID_32.CheckBox3, frmMain_USB_HYBRID_32.CheckBox4, frmMain_USB_HYBRID_32.CheckBox5,
            frmMain_USB_HYBRID_32.CheckBox6, frmMain_USB_HYBRID_32.CheckBox7, frmMain_USB_HYBRID_32.CheckBox8}

    Public myCheckBoxen2() As CheckBox = {frmMain_USB_HYBRID_32.CheckBox9, frmMain_USB_HYBRID_32.CheckBox10,
            frmMain_USB_HYBRID_32.CheckBox11, frmMain_USB_HYBRID_32.CheckBox12, frmMain_USB_HYBRID_32.CheckBox13,
            frmMain_USB_HYBRID_32.CheckBox14, frmMain_USB_HYBRID_32.CheckBox15, frmMain_USB_HYBRID_32.CheckBox16}

    Public myCheckBoxen3() As CheckBox = {frmMain_USB_HYBRID_32.CheckBox17, frmMain_USB_HYBRID_32.CheckBox18,
            frmMain_USB_HYBRID_32.CheckBox19, frmMain_USB_HYBRID_32.CheckBox20, frmMain_USB_HYBRID_32.CheckBox21,
            frmMain_USB_HYBRID_32.CheckBox22, frmMain_USB_HYBRID_32.CheckBox23, frmMain_USB_HYBRID_32.CheckBox24}

    ''' <summary>
    ''' Last group: myCheckBoxen4(3) is CheckBox 8*3+3+1 = 28.
    ''' </summary>
    Public myCheckBoxen4() As CheckBox = {frmMain_USB_HYBRID_32.CheckBox25, frmMain_USB_HYBRID_32.CheckBox26,
            frmMain_USB_HYBRID_32.CheckBox27, frmMain_USB_HYBRID_32.CheckBox28, frmMain_USB_HYBRID_32.CheckBox29,
            frmMain_USB_HYBRID_32.CheckBox30, frmMain_USB_HYBRID_32.CheckBox31, frmMain_USB_HYBRID_32.CheckBox32}

    ''' <summary>
    ''' The numbering matches the check box groups, so myInBox2(3) is InBox12, at the same index as
    ''' CheckBox12 in myCheckBoxen2.
    ''' </summary>
    Public myInBox1() As RadioButton = {frmMain_USB_HYBRID_32.InBox1, frmMain_USB_HYBRID_32.InBox2,
            frmMain_USB_HYBRID_32.InBox3, frmMain_USB_HYBRID_32.InBox4, frmMain_USB_HYBRID_32.InBox5,
            frmMain_USB_HYBRID_32.InBox6, frmMain_USB_HYBRID_32.InBox7, frmMain_USB_HYBRID_32.InBox8}

    Public myInBox2() As RadioButton = {frmMain_USB_HYBRID_32.InBox9, frmMain_USB_HYBRID_32.InBox10,
            frmMain_USB_HYBRID_32.InBox11, frmMain_USB_HYBRID_32.InBox12, frmMain_USB_HYBRID_32.InBox13,
            frmMain_USB_HYBRID_32.InBox14, frmMain_USB_HYBRID_32.InBox15, frmMain_USB_HYBRID_32.InBox16}

    Public myInBox3() As RadioButton = {frmMain_USB_HYBRID_32.InBox17, frmMain_USB_HYBRID_32.InBox18,
            frmMain_USB_HYBRID_32.InBox19, frmMain_USB_HYBRID_32.InBox20, frmMain_USB_HYBRID_32.InBox21,
            frmMain_USB_HYBRID_32.InBox22, frmMain_USB_HYBRID_32.InBox23, frmMain_USB_HYBRID_32.InBox24}

    Public myInBox4() As RadioButton = {frmMain_USB_HYBRID_32.InBox25, frmMain_USB_HYBRID_32.InBox26,
            frmMain_USB_HYBRID_32.InBox27, frmMain_USB_HYBRID_32.InBox28, frmMain_USB_HYBRID_32.InBox29,
            frmMain_USB_HYBRID_32.InBox30, frmMain_USB_HYBRID_32.InBox31, frmMain_USB_HYBRID_32.InBox32}

    ''' <summary>
    ''' Indexed 0 to 3, so myChannel(k) is txtch(k+1). An index of 4 or more throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public myChannel() As TextBox = {frmMain_USB_HYBRID_32.txtch1, frmMain_USB_HYBRID_32.txtch2,
            frmMain_USB_HYBRID_32.txtch3, frmMain_USB_HYBRID_32.txtch4}

End Module
