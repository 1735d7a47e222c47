' Gives Form3 a dark look by assigning colors to its controls in the method noir. Most controls
' get white text, an opaque dark gray background made with Color.FromArgb(64, 64, 64), or both.
' Three controls instead copy the current colors of Form1, so the result depends on what Form1
' holds when noir runs. The method only sets properties and keeps no state of its own, so calling
' it again gives the same result unless Form1's colors have changed in between. Controls not named
' in the method keep whatever colors they already had.
Partial Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each color is assigned one property at a time, with no conditions or loops, and each
    ''' assignment replaces the control's previous value. The whole method runs on the UI thread
    ''' without yielding, so the screen never shows a half-applied state, such as a button with a
    ''' gray background but its old text color. A control added to the form must be added here by
    ''' hand to follow the theme.
    ''' </summary>
    Sub noir()
        ' Form1 is named by its type, which in Visual Basic refers to the project's default
        ' instance of that form. GunaLabel30, ComboBox20 and Button48 mirror that instance's
        ' colors at the time of the call, and later changes to Form1 reach them only when noir
        ' runs again.
        GunaLabel30.ForeColor = Form1.ForeColor
        ' ComboBox20 takes both its back and fore colors from Form1, so it matches Form1's palette
        ' rather than the gray used for the other combo boxes. If Form1 is still light, this box
        ' stays light while its neighbors turn gray.
        ComboBox20.BackColor = Form1.BackColor
        ComboBox20.ForeColor = Form1.ForeColor
        Button48.BackColor = Form1.BackColor
        Button48.ForeColor = Form1.ForeColor
        ' From here on the colors are fixed values. Text uses Color.White. Backgrounds use
        ' Color.FromArgb(64, 64, 64), which sets red, green and blue to 64 of 255 with alpha 255,
        ' giving an opaque dark gray. Changing the shade means editing every one of these FromArgb
        ' calls.
        Label64.ForeColor = Color.White
        Label65.ForeColor = Color.White
        Label60.ForeColor = Color.White
        Label61.ForeColor = Color.White
        Label62.ForeColor = Color.White
        Label63.ForeColor = Color.White
        ' Label24 gets only a text color. The Label1 to Label38 background and foreground blocks
        ' further down skip number 24, so this line is its only assignment.
        Label24.ForeColor = Color.White
        ' GunaLabel13 is colored only here. Both GunaLabel blocks further down skip 13, so its
        ' background stays as designed.
        GunaLabel13.ForeColor = Color.White
        GunaLabel29.ForeColor = Color.White
        ' ComboBox17 is handled here and not in the ComboBox background and foreground blocks
        ' below, which skip 17.
        ComboBox17.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox17.ForeColor = Color.White
        ' Buttons 42 to 47 get the gray background first and the white text after. The two
        ' properties are independent, so the order of these lines does not change the result.
        Button43.BackColor = Color.FromArgb(64, 64, 64)
        Button42.BackColor = Color.FromArgb(64, 64, 64)
        Button45.BackColor = Color.FromArgb(64, 64, 64)
        Button46.BackColor = Color.FromArgb(64, 64, 64)
        Button47.BackColor = Color.FromArgb(64, 64, 64)
        Button43.ForeColor = Color.White
        Button42.ForeColor = Color.White
        Button45.ForeColor = Color.White
        Button46.ForeColor = Color.White
        Button47.ForeColor = Color.White
        ' Label39 and Label44 to Label58 get white text only. Their backgrounds are not assigned
        ' anywhere in this method, so they show their own color, or their container's color if
        ' none was set on them.
        Label39.ForeColor = Color.White
        Label44.ForeColor = Color.White
        Label45.ForeColor = Color.White
        Label46.ForeColor = Color.White
        Label47.ForeColor = Color.White
        Label48.ForeColor = Color.White
        Label49.ForeColor = Color.White
        Label50.ForeColor = Color.White
        Label51.ForeColor = Color.White
        Label52.ForeColor = Color.White
        Label53.ForeColor = Color.White
        Label54.ForeColor = Color.White
        Label55.ForeColor = Color.White
        Label56.ForeColor = Color.White
        Label57.ForeColor = Color.White
        Label58.ForeColor = Color.White
        ' Button44 gets the same gray-and-white pair as the buttons above, set apart from that
        ' group.
        Button44.BackColor = Color.FromArgb(64, 64, 64)
        Button44.ForeColor = Color.White
        ' Only the foreground of the eight circular progress bars changes. Their background and
        ' any other color properties are left untouched.
        CircularProgressBar1.ForeColor = Color.White
        CircularProgressBar2.ForeColor = Color.White
        CircularProgressBar3.ForeColor = Color.White
        CircularProgressBar4.ForeColor = Color.White
        CircularProgressBar5.ForeColor = Color.White
        CircularProgressBar6.ForeColor = Color.White
        CircularProgressBar7.ForeColor = Color.White
        CircularProgressBar8.ForeColor = Color.White
        ' GunaLabel28 and CheckBox27 get white text but no background. CheckBox27 is also absent
        ' from the CheckBox blocks further down.
        GunaLabel28.ForeColor = Color.White
        CheckBox27.ForeColor = Color.White
        ' Buttons 34 to 41 get both colors here, separately from the Button1 to Button33 blocks
        ' below.
        Button41.BackColor = Color.FromArgb(64, 64, 64)
        Button41.ForeColor = Color.White
        Button40.BackColor = Color.FromArgb(64, 64, 64)
        Button40.ForeColor = Color.White
        Button38.BackColor = Color.FromArgb(64, 64, 64)
        Button39.BackColor = Color.FromArgb(64, 64, 64)
        Button38.ForeColor = Color.White
        Button39.ForeColor = Color.White
        Button36.BackColor = Color.FromArgb(64, 64, 64)
        Button36.ForeColor = Color.White
        Button37.BackColor = Color.FromArgb(64, 64, 64)
        Button37.ForeColor = Color.White
        Button35.BackColor = Color.FromArgb(64, 64, 64)
        Button35.ForeColor = Color.White
        Button34.BackColor = Color.FromArgb(64, 64, 64)
        Button34.ForeColor = Color.White
        ' TextBox13 is handled here, apart from the TextBox1 to TextBox12 blocks further down.
        TextBox13.BackColor = Color.FromArgb(64, 64, 64)
        TextBox13.ForeColor = Color.White
        ' Only the background of the circular picture box is set. It shows where the image does
        ' not cover the control.
        GunaCirclePictureBox1.BackColor = Color.FromArgb(64, 64, 64)
        ' Label42 and Label43 get their background and text colors together here. The numbered
        ' Label blocks below stop at 38 and then jump to 40 and 41.
        Label42.BackColor = Color.FromArgb(64, 64, 64)
        Label42.ForeColor = Color.White
        Label43.BackColor = Color.FromArgb(64, 64, 64)
        Label43.ForeColor = Color.White
        ' On a LinkLabel, LinkColor is the color of the link text itself, while ForeColor, set
        ' further down, covers any text outside the link area. VisitedLinkColor and
        ' ActiveLinkColor are not assigned, so a link marked visited or being clicked is drawn in
        ' those other colors.
        LinkLabel1.LinkColor = Color.White
        LinkLabel2.LinkColor = Color.White
        LinkLabel3.LinkColor = Color.White
        ' In Windows Forms, a child control whose BackColor was never set explicitly takes its
        ' parent's BackColor. These panel assignments therefore also darken such children, while
        ' children with an explicit designer color keep it unless they are listed in this method.
        Panel21.BackColor = Color.FromArgb(64, 64, 64)
        Panel1.BackColor = Color.FromArgb(64, 64, 64)
        Panel2.BackColor = Color.FromArgb(64, 64, 64)
        ' The checkbox numbers in this background block match those in the ForeColor block further
        ' down: 1, 2, 4 to 6, 13 to 22 and 24 to 26. A checkbox added to only one block would end
        ' up with white text on a light background, or dark text on gray.
        CheckBox1.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox2.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox4.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox5.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox6.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox13.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox14.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox15.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox16.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox17.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox18.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox19.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox20.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox21.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox22.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox24.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox25.BackColor = Color.FromArgb(64, 64, 64)
        CheckBox26.BackColor = Color.FromArgb(64, 64, 64)
        ' Button1 to Button33 get their gray background here. Their white text is set in a
        ' separate block further down, so both blocks must list the same buttons.
        Button1.BackColor = Color.FromArgb(64, 64, 64)
        Button2.BackColor = Color.FromArgb(64, 64, 64)
        Button3.BackColor = Color.FromArgb(64, 64, 64)
        Button4.BackColor = Color.FromArgb(64, 64, 64)
        Button5.BackColor = Color.FromArgb(64, 64, 64)
        Button6.BackColor = Color.FromArgb(64, 64, 64)
        Button7.BackColor = Color.FromArgb(64, 64, 64)
        Button8.BackColor = Color.FromArgb(64, 64, 64)
        Button9.BackColor = Color.FromArgb(64, 64, 64)
        Button10.BackColor = Color.FromArgb(64, 64, 64)
        Button11.BackColor = Color.FromArgb(64, 64, 64)
        Button12.BackColor = Color.FromArgb(64, 64, 64)
        Button13.BackColor = Color.FromArgb(64, 64, 64)
        Button14.BackColor = Color.FromArgb(64, 64, 64)
        Button15.BackColor = Color.FromArgb(64, 64, 64)
        Button16.BackColor = Color.FromArgb(64, 64, 64)
        Button17.BackColor = Color.FromArgb(64, 64, 64)
        Button18.BackColor = Color.FromArgb(64, 64, 64)
        Button19.BackColor = Color.FromArgb(64, 64, 64)
        Button20.BackColor = Color.FromArgb(64, 64, 64)
        Button21.BackColor = Color.FromArgb(64, 64, 64)
        Button22.BackColor = Color.FromArgb(64, 64, 64)
        Button23.BackColor = Color.FromArgb(64, 64, 64)
        Button24.BackColor = Color.FromArgb(64, 64, 64)
        Button25.BackColor = Color.FromArgb(64, 64, 64)
        Button26.BackColor = Color.FromArgb(64, 64, 64)
        Button27.BackColor = Color.FromArgb(64, 64, 64)
        Button28.BackColor = Color.FromArgb(64, 64, 64)
        Button29.BackColor = Color.FromArgb(64, 64, 64)
        Button30.BackColor = Color.FromArgb(64, 64, 64)
        Button31.BackColor = Color.FromArgb(64, 64, 64)
        Button32.BackColor = Color.FromArgb(64, 64, 64)
        Button33.BackColor = Color.FromArgb(64, 64, 64)
        ' The two ChromeButton controls get only a background color. Their text color is not
        ' assigned in this method.
        ChromeButton1.BackColor = Color.FromArgb(64, 64, 64)
        ChromeButton2.BackColor = Color.FromArgb(64, 64, 64)
        ' Label1 to Label38, skipping 24, get the gray background. Their white text is set in the
        ' matching block further down.
        Label1.BackColor = Color.FromArgb(64, 64, 64)
        Label2.BackColor = Color.FromArgb(64, 64, 64)
        Label3.BackColor = Color.FromArgb(64, 64, 64)
        Label4.BackColor = Color.FromArgb(64, 64, 64)
        Label5.BackColor = Color.FromArgb(64, 64, 64)
        Label6.BackColor = Color.FromArgb(64, 64, 64)
        Label7.BackColor = Color.FromArgb(64, 64, 64)
        Label8.BackColor = Color.FromArgb(64, 64, 64)
        Label9.BackColor = Color.FromArgb(64, 64, 64)
        Label10.BackColor = Color.FromArgb(64, 64, 64)
        Label11.BackColor = Color.FromArgb(64, 64, 64)
        Label12.BackColor = Color.FromArgb(64, 64, 64)
        Label13.BackColor = Color.FromArgb(64, 64, 64)
        Label14.BackColor = Color.FromArgb(64, 64, 64)
        Label15.BackColor = Color.FromArgb(64, 64, 64)
        Label16.BackColor = Color.FromArgb(64, 64, 64)
        Label17.BackColor = Color.FromArgb(64, 64, 64)
        Label18.BackColor = Color.FromArgb(64, 64, 64)
        Label19.BackColor = Color.FromArgb(64, 64, 64)
        Label20.BackColor = Color.FromArgb(64, 64, 64)
        Label21.BackColor = Color.FromArgb(64, 64, 64)
        Label22.BackColor = Color.FromArgb(64, 64, 64)
        Label23.BackColor = Color.FromArgb(64, 64, 64)
        Label25.BackColor = Color.FromArgb(64, 64, 64)
        Label26.BackColor = Color.FromArgb(64, 64, 64)
        Label27.BackColor = Color.FromArgb(64, 64, 64)
        Label28.BackColor = Color.FromArgb(64, 64, 64)
        Label29.BackColor = Color.FromArgb(64, 64, 64)
        Label30.BackColor = Color.FromArgb(64, 64, 64)
        Label31.BackColor = Color.FromArgb(64, 64, 64)
        Label32.BackColor = Color.FromArgb(64, 64, 64)
        Label33.BackColor = Color.FromArgb(64, 64, 64)
        Label34.BackColor = Color.FromArgb(64, 64, 64)
        Label35.BackColor = Color.FromArgb(64, 64, 64)
        Label36.BackColor = Color.FromArgb(64, 64, 64)
        Label37.BackColor = Color.FromArgb(64, 64, 64)
        Label38.BackColor = Color.FromArgb(64, 64, 64)
        ' The fifteen GunaGoogleSwitch controls get only a background. No other color of the
        ' switches is touched here.
        GunaGoogleSwitch1.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch2.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch3.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch4.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch5.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch6.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch7.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch8.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch9.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch10.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch11.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch12.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch13.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch14.BackColor = Color.FromArgb(64, 64, 64)
        GunaGoogleSwitch15.BackColor = Color.FromArgb(64, 64, 64)
        ' GunaLabel1 to GunaLabel27, skipping 13, get the gray background. The same numbers get
        ' white text in a later block.
        GunaLabel1.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel2.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel3.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel4.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel5.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel6.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel7.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel8.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel9.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel10.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel11.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel12.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel14.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel15.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel16.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel17.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel18.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel19.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel20.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel21.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel22.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel23.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel24.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel25.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel26.BackColor = Color.FromArgb(64, 64, 64)
        GunaLabel27.BackColor = Color.FromArgb(64, 64, 64)
        ' PictureBox1 to PictureBox10 get only a background. It is visible wherever the image
        ' leaves the box uncovered or is transparent.
        PictureBox1.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox2.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox3.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox4.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox5.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox6.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox7.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox8.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox9.BackColor = Color.FromArgb(64, 64, 64)
        PictureBox10.BackColor = Color.FromArgb(64, 64, 64)
        ' The three link labels get the gray background here. Their LinkColor is set above and
        ' their ForeColor below, so their colors are spread over three places in this method.
        LinkLabel1.BackColor = Color.FromArgb(64, 64, 64)
        LinkLabel2.BackColor = Color.FromArgb(64, 64, 64)
        LinkLabel3.BackColor = Color.FromArgb(64, 64, 64)
        ' TextBox1 to TextBox12 get the gray background. Their white text comes later in the
        ' method.
        TextBox1.BackColor = Color.FromArgb(64, 64, 64)
        TextBox2.BackColor = Color.FromArgb(64, 64, 64)
        TextBox3.BackColor = Color.FromArgb(64, 64, 64)
        TextBox4.BackColor = Color.FromArgb(64, 64, 64)
        TextBox5.BackColor = Color.FromArgb(64, 64, 64)
        TextBox6.BackColor = Color.FromArgb(64, 64, 64)
        TextBox7.BackColor = Color.FromArgb(64, 64, 64)
        TextBox8.BackColor = Color.FromArgb(64, 64, 64)
        TextBox9.BackColor = Color.FromArgb(64, 64, 64)
        TextBox10.BackColor = Color.FromArgb(64, 64, 64)
        TextBox11.BackColor = Color.FromArgb(64, 64, 64)
        TextBox12.BackColor = Color.FromArgb(64, 64, 64)
        ' This covers ComboBox1 to ComboBox16 and ComboBox18. ComboBox17 was handled above, and
        ' ComboBox20 takes Form1's colors.
        ComboBox1.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox2.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox3.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox4.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox5.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox6.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox7.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox8.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox9.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox10.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox11.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox12.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox13.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox14.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox15.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox16.BackColor = Color.FromArgb(64, 64, 64)
        ComboBox18.BackColor = Color.FromArgb(64, 64, 64)
        ' The six list boxes get the gray background here and white text further down.
        ListBox1.BackColor = Color.FromArgb(64, 64, 64)
        ListBox2.BackColor = Color.FromArgb(64, 64, 64)
        ListBox3.BackColor = Color.FromArgb(64, 64, 64)
        ListBox4.BackColor = Color.FromArgb(64, 64, 64)
        ListBox5.BackColor = Color.FromArgb(64, 64, 64)
        ListBox6.BackColor = Color.FromArgb(64, 64, 64)
        ' Panel20 is darkened on its own, apart from the panel lines above. Its undecorated
        ' children inherit the gray as described there.
        Panel20.BackColor = Color.FromArgb(64, 64, 64)
        ' This foreground block uses the same label numbers as the background block above, 1 to 38
        ' without 24, so each label ends with white on gray.
        Label1.ForeColor = Color.White
        Label2.ForeColor = Color.White
        Label3.ForeColor = Color.White
        Label4.ForeColor = Color.White
        Label5.ForeColor = Color.White
        Label6.ForeColor = Color.White
        Label7.ForeColor = Color.White
        Label8.ForeColor = Color.White
        Label9.ForeColor = Color.White
        Label10.ForeColor = Color.White
        Label11.ForeColor = Color.White
        Label12.ForeColor = Color.White
        Label13.ForeColor = Color.White
        Label14.ForeColor = Color.White
        Label15.ForeColor = Color.White
        Label16.ForeColor = Color.White
        Label17.ForeColor = Color.White
        Label18.ForeColor = Color.White
        Label19.ForeColor = Color.White
        Label20.ForeColor = Color.White
        Label21.ForeColor = Color.White
        Label22.ForeColor = Color.White
        Label23.ForeColor = Color.White
        Label25.ForeColor = Color.White
        Label26.ForeColor = Color.White
        Label27.ForeColor = Color.White
        Label28.ForeColor = Color.White
        Label29.ForeColor = Color.White
        Label30.ForeColor = Color.White
        Label31.ForeColor = Color.White
        Label32.ForeColor = Color.White
        Label33.ForeColor = Color.White
        Label34.ForeColor = Color.White
        Label35.ForeColor = Color.White
        Label36.ForeColor = Color.White
        Label37.ForeColor = Color.White
        Label38.ForeColor = Color.White
        ' Label40 and Label41 get both colors here, after the main label blocks, which stop at 38.
        Label40.ForeColor = Color.White
        Label41.ForeColor = Color.White
        Label40.BackColor = Color.FromArgb(64, 64, 64)
        Label41.BackColor = Color.FromArgb(64, 64, 64)
        ' This matches the GunaLabel background block, with the same numbers and the same gap at
        ' 13.
        GunaLabel1.ForeColor = Color.White
        GunaLabel2.ForeColor = Color.White
        GunaLabel3.ForeColor = Color.White
        GunaLabel4.ForeColor = Color.White
        GunaLabel5.ForeColor = Color.White
        GunaLabel6.ForeColor = Color.White
        GunaLabel7.ForeColor = Color.White
        GunaLabel8.ForeColor = Color.White
        GunaLabel9.ForeColor = Color.White
        GunaLabel10.ForeColor = Color.White
        GunaLabel11.ForeColor = Color.White
        GunaLabel12.ForeColor = Color.White
        GunaLabel14.ForeColor = Color.White
        GunaLabel15.ForeColor = Color.White
        GunaLabel16.ForeColor = Color.White
        GunaLabel17.ForeColor = Color.White
        GunaLabel18.ForeColor = Color.White
        GunaLabel19.ForeColor = Color.White
        GunaLabel20.ForeColor = Color.White
        GunaLabel21.ForeColor = Color.White
        GunaLabel22.ForeColor = Color.White
        GunaLabel23.ForeColor = Color.White
        GunaLabel24.ForeColor = Color.White
        GunaLabel25.ForeColor = Color.White
        GunaLabel26.ForeColor = Color.White
        GunaLabel27.ForeColor = Color.White
        ' This pairs with the Button1 to Button33 background block above. A button listed in only
        ' one of the two blocks would show white text on its designer background, or its designer
        ' text color on gray.
        Button1.ForeColor = Color.White
        Button2.ForeColor = Color.White
        Button3.ForeColor = Color.White
        Button4.ForeColor = Color.White
        Button5.ForeColor = Color.White
        Button6.ForeColor = Color.White
        Button7.ForeColor = Color.White
        Button8.ForeColor = Color.White
        Button9.ForeColor = Color.White
        Button10.ForeColor = Color.White
        Button11.ForeColor = Color.White
        Button12.ForeColor = Color.White
        Button13.ForeColor = Color.White
        Button14.ForeColor = Color.White
        Button15.ForeColor = Color.White
        Button16.ForeColor = Color.White
        Button17.ForeColor = Color.White
        Button18.ForeColor = Color.White
        Button19.ForeColor = Color.White
        Button20.ForeColor = Color.White
        Button21.ForeColor = Color.White
        Button22.ForeColor = Color.White
        Button23.ForeColor = Color.White
        Button24.ForeColor = Color.White
        Button25.ForeColor = Color.White
        Button26.ForeColor = Color.White
        Button27.ForeColor = Color.White
        Button28.ForeColor = Color.White
        Button29.ForeColor = Color.White
        Button30.ForeColor = Color.White
        Button31.ForeColor = Color.White
        Button32.ForeColor = Color.White
        Button33.ForeColor = Color.White
        ' The list boxes get white text here to pair with the gray background set earlier.
        ListBox1.ForeColor = Color.White
        ListBox2.ForeColor = Color.White
        ListBox3.ForeColor = Color.White
        ListBox4.ForeColor = Color.White
        ListBox5.ForeColor = Color.White
        ListBox6.ForeColor = Color.White
        ' ForeColor on these link labels affects only text outside the link area. The link text
        ' itself follows LinkColor.
        LinkLabel1.ForeColor = Color.White
        LinkLabel2.ForeColor = Color.White
        LinkLabel3.ForeColor = Color.White
        ' TextBox1 to TextBox12 get white text here, pairing with their background block.
        TextBox1.ForeColor = Color.White
        TextBox2.ForeColor = Color.White
        TextBox3.ForeColor = Color.White
        TextBox4.ForeColor = Color.White
        TextBox5.ForeColor = Color.White
        TextBox6.ForeColor = Color.White
        TextBox7.ForeColor = Color.White
        TextBox8.ForeColor = Color.White
        TextBox9.ForeColor = Color.White
        TextBox10.ForeColor = Color.White
        TextBox11.ForeColor = Color.White
        TextBox12.ForeColor = Color.White
        ' This uses the same combo box numbers as the background block, including the gap at 17.
        ComboBox1.ForeColor = Color.White
        ComboBox2.ForeColor = Color.White
        ComboBox3.ForeColor = Color.White
        ComboBox4.ForeColor = Color.White
        ComboBox5.ForeColor = Color.White
        ComboBox6.ForeColor = Color.White
        ComboBox7.ForeColor = Color.White
        ComboBox8.ForeColor = Color.White
        ComboBox9.ForeColor = Color.White
        ComboBox10.ForeColor = Color.White
        ComboBox11.ForeColor = Color.White
        ComboBox12.ForeColor = Color.White
        ComboBox13.ForeColor = Color.White
        ComboBox14.ForeColor = Color.White
        ComboBox15.ForeColor = Color.White
        ComboBox16.ForeColor = Color.White
        ComboBox18.ForeColor = Color.White
        ' This uses the same checkbox numbers as the background block above. CheckBox27 got its
        ' text color earlier and has no background assignment.
        CheckBox1.ForeColor = Color.White
        CheckBox2.ForeColor = Color.White
        CheckBox4.ForeColor = Color.White
        CheckBox5.ForeColor = Color.White
        CheckBox6.ForeColor = Color.White
        CheckBox13.ForeColor = Color.White
        CheckBox14.ForeColor = Color.White
        CheckBox15.ForeColor = Color.White
        CheckBox16.ForeColor = Color.White
        CheckBox17.ForeColor = Color.White
        CheckBox18.ForeColor = Color.White
        CheckBox19.ForeColor = Color.White
        CheckBox20.ForeColor = Color.White
        CheckBox21.ForeColor = Color.White
        CheckBox22.ForeColor = Color.White
        CheckBox24.ForeColor = Color.White
        CheckBox25.ForeColor = Color.White
        CheckBox26.ForeColor = Color.White
        ' LinkLabel1 and LinkLabel2 receive the same LinkColor they were given earlier in the
        ' method, so these two lines leave their appearance unchanged. LinkLabel3 is set only
        ' once, in the earlier group.
        LinkLabel1.LinkColor = Color.White
        LinkLabel2.LinkColor = Color.White
    End Sub
End Class
