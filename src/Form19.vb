Partial Public Class Form19
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the picked hours (ComboBox1) and minutes (ComboBox2) into a position in seconds on the
    ''' main player and closes this dialog. The rule is position = hours * 3600 + minutes * 60.
    ''' Hours run 0 to 4 and minutes 0 to 59, so positions run from 0 to 17940. Any pair the chain
    ''' does not list ends at the message and leaves the dialog open.
    ''' </summary>
    Sub langfr()
        ' SelectedItem is an Object, so each = against a string literal is a late-bound
        ' comparison, and this file only compiles with Option Strict Off. And is not
        ' short-circuiting, so both sides are compared on every test. The chain stops at the first
        ' true branch. Each hour value has one row per minute value, so no two conditions can both
        ' be true and their order gives the same result.
        If ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "1" Then
            ' Seconds are the unit of Ctlcontrols.currentPosition, and setting it moves the player
            ' to that point. Here it is 0 hours 1 minute: 0 * 3600 + 1 * 60 = 60.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 60
            ' The dialog closes only after a seek has been set. Every matching branch ends with
            ' the same two steps, seek and then close, so a change to the close behaviour has to
            ' be repeated in every branch.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "2" Then
            ' If the items are strings, the match is on exact text. An item written "02" or " 2"
            ' would not equal "2" and would fall through to the message. The combo items must be
            ' written without leading zeros or spaces.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 120
            ' This close runs only for hours "0" with minutes "2". Once it runs, no later ElseIf
            ' is tested, because an If/ElseIf chain runs only its first true branch and then jumps
            ' to End If.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "3" Then
            ' 0 * 3600 + 3 * 60 = 180. In the hours "0" row the hour term adds nothing, so each
            ' value is the minute number times 60. To check a value, divide by 60: 180 / 60 = 3
            ' minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 180
            ' Me.Close raises FormClosing before the form goes away. If a FormClosing handler sets
            ' Cancel, the dialog stays open, but the 180-second seek on the player has already
            ' been made by then, because the seek comes first.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "4" Then
            ' 4 * 60 = 240. Neighbouring branches in a row differ by exactly 60 seconds, so 240
            ' sits between the 180 above and the 300 below. Any edited value must keep that step
            ' of 60.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "5" Then
            ' 5 * 60 = 300, five minutes into the media. Checking backwards, 300 / 60 = 5, which
            ' matches the minutes text "5".
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "6" Then
            ' 6 * 60 = 360. Nothing at run time checks that the literal agrees with the minute
            ' text, so an edit here must be checked by hand against hours * 3600 + minutes * 60.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "7" Then
            ' 7 * 60 = 420. The literal is an Integer and is widened to the Double that
            ' currentPosition holds. Every literal in the chain is a whole number of minutes, so
            ' no fraction of a second is ever set.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "8" Then
            ' 8 * 60 = 480. The next branch is 540, one step of 60 further on.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "9" Then
            ' 9 * 60 = 540. This is the last single-digit minute. From "10" on, the minute text
            ' has two characters, and the match still needs the exact text.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "10" Then
            ' 10 * 60 = 600, ten minutes. Checking backwards, 600 / 60 = 10.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 600
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "11" Then
            ' 11 * 60 = 660. Like every seek in the chain, this overwrites the player's current
            ' position outright rather than adding to it.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "12" Then
            ' 12 * 60 = 720, a fifth of an hour.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "13" Then
            ' 13 * 60 = 780. The step from the 720 above is again 60.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "14" Then
            ' 14 * 60 = 840.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "15" Then
            ' A quarter hour: 15 * 60 = 900. The same minute in the hours "1" row gives 3600 + 900
            ' = 4500, and in the hours "4" row 14400 + 900 = 15300.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "16" Then
            ' 16 * 60 = 960. This is the last value in the row below 1000 seconds. The next branch
            ' gives 1020.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "17" Then
            ' 17 * 60 = 1020.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "18" Then
            ' 18 * 60 = 1080.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "19" Then
            ' 19 * 60 = 1140. Checking backwards, 1140 / 60 = 19.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "20" Then
            ' 20 * 60 = 1200, a third of an hour. The minutes "20" branch in each later hour row
            ' adds 3600 per hour to this, for example 7200 + 1200 = 8400 for hours "2".
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1200
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "21" Then
            ' 21 * 60 = 1260.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "24" Then
            ' 24 * 60 = 1440. Minutes above "23" are still listed, because this box counts
            ' minutes, not hours of a day.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "25" Then
            ' 25 * 60 = 1500, the value that the minutes "25" branch of each later row builds on.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "27" Then
            ' 27 * 60 = 1620.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1740
            ' After the seek to 1740 the dialog closes. The next branch, for minutes "30", is
            ' never tested for this pair.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "30" Then
            ' Half an hour with no hours: 30 * 60 = 1800.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "31" Then
            ' 31 * 60 = 1860, one minute past the half hour. From here to the end of the row,
            ' values step by 60 up to 3540.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "35" Then
            ' 35 * 60 = 2100.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "36" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "40" Then
            ' 40 * 60 = 2400. Checking backwards, 2400 / 60 = 40.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2400
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "45" Then
            ' Three quarters of an hour: 45 * 60 = 2700. In the hours "3" row the same minute
            ' gives 10800 + 2700 = 13500.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "47" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "50" Then
            ' 50 * 60 = 3000.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3000
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "55" Then
            ' 55 * 60 = 3300.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "58" Then
            ' 58 * 60 = 3480, one step of 60 below the row's last value of 3540.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "59" Then
            ' The last minute of hour zero: 59 * 60 = 3540. The next hour's row starts at 3600, so
            ' positions step by 60 seconds with no gap or overlap between rows.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3540
            ' This close ends the hours "0" block of 59 branches for minutes "1" to "59". Minutes
            ' "0" with hours "0" is not in this block. That pair is tested only at the very end of
            ' the chain, after every other condition has failed.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "1" Then
            ' An empty hours entry counts as zero hours, so this row repeats the "0" hours row
            ' value for value: minute 1 gives 1 * 60 = 60 seconds. Only minutes 1 to 59 are listed
            ' for it, so an empty hours entry with minutes "0" or empty still ends at the message.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 60
            ' The empty-hours row is tested only after all 59 hours "0" conditions have failed. A
            ' pick here is decided no earlier than the 60th condition, and the And in each test
            ' means both boxes are compared every time.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "2" Then
            ' Empty hours with minutes "2": 0 + 2 * 60 = 120, the same value as hours "0" with
            ' minute 2.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "3" Then
            ' 3 * 60 = 180, as in the hours "0" row.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "4" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "5" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "6" Then
            ' 6 * 60 = 360.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "7" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "8" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "9" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "10" Then
            ' 10 * 60 = 600.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 600
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "11" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "12" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "13" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "14" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "15" Then
            ' 15 * 60 = 900. Each value in this row must stay equal to its partner in the hours
            ' "0" row. Otherwise the same minute would land in two places, depending on whether
            ' hours was left empty or set to "0".
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "16" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "17" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "18" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "19" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "20" Then
            ' 20 * 60 = 1200.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1200
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "21" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "24" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "25" Then
            ' 25 * 60 = 1500.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "27" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1740
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "30" Then
            ' 30 * 60 = 1800, half an hour, the same as the hours "0" branch for minute "30".
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "31" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 1980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "35" Then
            ' 35 * 60 = 2100.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "36" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "40" Then
            ' 40 * 60 = 2400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2400
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "45" Then
            ' 45 * 60 = 2700.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "47" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 2940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "50" Then
            ' 50 * 60 = 3000.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3000
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "55" Then
            ' 55 * 60 = 3300.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "58" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3480
            ' Every close in this row follows a seek below one hour. No pick with empty hours can
            ' reach 3600 or more.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "" And ComboBox2.SelectedItem = "59" Then
            ' This row ends at the same value as the "0" hours row, 59 * 60 = 3540. It confirms
            ' that the empty and "0" hour rows agree for every minute from 1 to 59.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3540
            ' This close ends the 59-branch empty-hours block. Up to here 118 conditions have been
            ' tested, all for positions under 3600. The hours "1" block starts at the next ElseIf.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "0" Then
            ' One hour and zero minutes: 1 * 3600 + 0 * 60 = 3600.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3600
            ' Hours "1" with minutes "0" is the 119th condition tested and the first in the hours
            ' "1" block. Its seek of 3600 is exactly one hour.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "" Then
            ' Once the hours are 1 or more, empty minutes count as zero and give the whole hour: 1
            ' * 3600 + 0 = 3600. This is the same value as the "0" minutes branch just above. The
            ' same pair of branches appears for hours 2, 3 and 4.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3600
            ' The dialog closes at 3600 whether minutes was "0" or left empty, so both ways of
            ' asking for a whole hour land at the same spot. This is the 120th condition in the
            ' chain.
            Me.Close()
            'Pour 1h01
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "1" Then
            ' 1 * 3600 + 1 * 60 = 3660. Every value in the hours "1" row is 3600 plus 60 times the
            ' minute.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3660
            ' After the seek to 3660, one hour and one minute in, the dialog closes. 3660 / 60 =
            ' 61 total minutes.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "2" Then
            ' 1 * 3600 + 2 * 60 = 3720. Checking backwards, 3720 / 60 = 62 minutes, which is 1
            ' hour and 2 minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "3" Then
            ' 3600 + 3 * 60 = 3780.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "4" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "5" Then
            ' 3600 + 5 * 60 = 3900. The hours "1" row keeps the step of 60 between neighbouring
            ' branches, as the hours "0" row does.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "6" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 3960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "7" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "8" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "9" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "10" Then
            ' 3600 + 10 * 60 = 4200, an hour and ten minutes. 4200 / 60 = 70 minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4200
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "11" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "12" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "13" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "14" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "15" Then
            ' 3600 + 15 * 60 = 4500.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "16" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "17" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "18" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "19" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4740
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "20" Then
            ' 3600 + 20 * 60 = 4800, an hour and twenty minutes, which is 80 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "21" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 4980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "24" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "25" Then
            ' 3600 + 25 * 60 = 3600 + 1500 = 5100.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "27" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "30" Then
            ' 1 * 3600 + 30 * 60 = 3600 + 1800 = 5400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5400
            ' The dialog closes after the 5400 seek. An hour and a half is the midpoint of the
            ' hours "1" row, whose values run from 3600 to 7140.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "31" Then
            ' 3600 + 31 * 60 = 3600 + 1860 = 5460.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "35" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "36" Then
            ' 3600 + 36 * 60 = 3600 + 2160 = 5760, which is 96 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 5940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "40" Then
            ' 3600 + 40 * 60 = 6000, the first value in this row that reaches 6000 seconds, or 100
            ' minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6000
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "45" Then
            ' 3600 + 45 * 60 = 3600 + 2700 = 6300, an hour and three quarters.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "47" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "50" Then
            ' 3600 + 50 * 60 = 6600.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6600
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "55" Then
            ' 3600 + 55 * 60 = 3600 + 3300 = 6900.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 6960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "58" Then
            ' 3600 + 58 * 60 = 3600 + 3480 = 7080, which is 118 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "1" And ComboBox2.SelectedItem = "59" Then
            ' 1 * 3600 + 59 * 60 = 3600 + 3540 = 7140. This is the largest value for hour 1, one
            ' minute short of the 7200 that starts the next row.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7140
            ' This is the last branch of the hours "1" block and the 179th condition in the chain.
            ' Hours "2" picks are tested only after all of these have failed.
            Me.Close()
            'Pour 2H02
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "0" Then
            ' Two whole hours: 2 * 3600 = 7200. The empty-minutes branch just below gives the same
            ' value.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7200
            ' The dialog closes after the 7200 seek, two hours into the media. This pair is the
            ' 180th condition tested.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "" Then
            ' Empty minutes with hours "2" act as zero minutes: 2 * 3600 + 0 = 7200.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7200
            ' Hours "2" with empty minutes is the 181st condition. Its close is reached only after
            ' the "2"/"0" test just above has failed.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "1" Then
            ' 2 * 3600 + 1 * 60 = 7260. The hours "2" row is 7200 plus 60 times the minute.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7260
            ' 7260 has been set, 121 minutes in all, and the dialog now closes.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "2" Then
            ' 2 * 3600 + 2 * 60 = 7320.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "3" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "4" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "5" Then
            ' 7200 + 5 * 60 = 7500. Checking backwards, 7500 / 60 = 125 minutes, which is 2 hours
            ' and 5 minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "6" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "7" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "8" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "9" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7740
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "10" Then
            ' 7200 + 10 * 60 = 7800.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "11" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "12" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "13" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 7980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "14" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "15" Then
            ' 7200 + 15 * 60 = 8100, two and a quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "16" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "17" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "18" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "19" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "20" Then
            ' 7200 + 20 * 60 = 8400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8400
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "21" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "24" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "25" Then
            ' 7200 + 25 * 60 = 8700.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "27" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 8940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "30" Then
            ' 2 * 3600 + 30 * 60 = 7200 + 1800 = 9000.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9000
            ' The dialog closes after 9000 seconds, two and a half hours.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "31" Then
            ' 7200 + 31 * 60 = 7200 + 1860 = 9060.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "35" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "36" Then
            ' 7200 + 36 * 60 = 7200 + 2160 = 9360.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "40" Then
            ' 7200 + 40 * 60 = 9600, which is 160 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9600
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "45" Then
            ' 7200 + 45 * 60 = 9900, two and three quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 9960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "47" Then
            ' 7200 + 47 * 60 = 7200 + 2820 = 10020. From minute 47 on, the hours "2" values have
            ' five digits, and none goes past 10740.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "50" Then
            ' 7200 + 50 * 60 = 10200.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10200
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "55" Then
            ' 7200 + 55 * 60 = 10500.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "58" Then
            ' 7200 + 58 * 60 = 7200 + 3480 = 10680.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "2" And ComboBox2.SelectedItem = "59" Then
            ' 2 * 3600 + 59 * 60 = 7200 + 3540 = 10740. The next row starts at 10800.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10740
            ' This close ends the hours "2" block, the 240th condition of the chain.
            Me.Close()
            'Pour 3h03
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "" Then
            ' In this row the empty-minutes branch comes before the "0" branch, the reverse of
            ' hours 1 and 2. The two conditions cannot both be true, so the swap changes nothing.
            ' Both give 3 * 3600 = 10800.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10800
            ' This is the first close of the hours "3" block, reached at the 241st condition, when
            ' minutes is empty.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "0" Then
            ' Three whole hours: 3 * 3600 + 0 = 10800, the same as the empty-minutes branch above.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10800
            ' Reached only when minutes is "0", because empty minutes would already have matched
            ' the branch above. This is the 242nd condition.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "1" Then
            ' 3 * 3600 + 1 * 60 = 10860. The hours "3" row is 10800 plus 60 times the minute.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10860
            ' The dialog closes after the 10860 seek, three hours and one minute in.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "2" Then
            ' 3 * 3600 + 2 * 60 = 10800 + 120 = 10920.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "3" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 10980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "4" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "5" Then
            ' 10800 + 5 * 60 = 11100. Checking backwards, 11100 / 60 = 185 minutes, which is 3
            ' hours and 5 minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "6" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "7" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "8" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "9" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "10" Then
            ' 10800 + 10 * 60 = 11400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11400
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "11" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "12" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "13" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "14" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "15" Then
            ' 10800 + 15 * 60 = 11700, three and a quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "16" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "17" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "18" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "19" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 11940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "20" Then
            ' 10800 + 20 * 60 = 12000, which is 200 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12000
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "21" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "24" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "25" Then
            ' 10800 + 25 * 60 = 12300.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "27" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "30" Then
            ' 3 * 3600 + 30 * 60 = 10800 + 1800 = 12600.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12600
            ' The dialog closes after 12600, three and a half hours.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "31" Then
            ' 10800 + 31 * 60 = 10800 + 1860 = 12660.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "35" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "36" Then
            ' 10800 + 36 * 60 = 10800 + 2160 = 12960.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 12960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "40" Then
            ' 10800 + 40 * 60 = 13200.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13200
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "45" Then
            ' 10800 + 45 * 60 = 13500, three and three quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "47" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13740
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "50" Then
            ' 10800 + 50 * 60 = 13800.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 13980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "55" Then
            ' 10800 + 55 * 60 = 14100.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "58" Then
            ' 10800 + 58 * 60 = 10800 + 3480 = 14280.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "3" And ComboBox2.SelectedItem = "59" Then
            ' 3 * 3600 + 59 * 60 = 10800 + 3540 = 14340. The next row starts at 14400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14340
            ' This close ends the hours "3" block, the 301st condition tested.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "" Then
            ' Four whole hours: 4 * 3600 = 14400. As with hour 3, the empty-minutes branch is
            ' listed first, and the two branches give the same value.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14400
            ' This is the first branch of the hours "4" block and the 302nd condition in the
            ' chain. The close follows the 14400 seek.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "0" Then
            ' 4 * 3600 + 0 = 14400, identical to the branch above.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14400
            ' Reached only when minutes is "0", because empty minutes stop one branch earlier.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "1" Then
            ' 4 * 3600 + 1 * 60 = 14460. The hours "4" row is 14400 plus 60 times the minute.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14460
            ' The dialog closes after the 14460 seek, 241 minutes in all.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "2" Then
            ' 4 * 3600 + 2 * 60 = 14400 + 120 = 14520.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "3" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "4" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "5" Then
            ' 14400 + 5 * 60 = 14700. Checking backwards, 14700 / 60 = 245 minutes, which is 4
            ' hours and 5 minutes.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "6" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "7" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "8" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "9" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 14940
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "10" Then
            ' 14400 + 10 * 60 = 15000.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15000
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "11" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15060
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "12" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15120
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "13" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15180
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "14" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15240
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "15" Then
            ' 14400 + 15 * 60 = 15300, four and a quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15300
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "16" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15360
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "17" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15420
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "18" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15480
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "19" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15540
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "20" Then
            ' 14400 + 20 * 60 = 15600.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15600
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "21" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15660
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "22" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15720
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "23" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15780
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "24" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15840
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "25" Then
            ' 14400 + 25 * 60 = 15900.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15900
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "26" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 15960
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "27" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16020
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "28" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16080
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "29" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16140
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "30" Then
            ' 4 * 3600 + 30 * 60 = 14400 + 1800 = 16200.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16200
            ' The dialog closes after 16200, four and a half hours.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "31" Then
            ' 14400 + 31 * 60 = 14400 + 1860 = 16260.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16260
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "32" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16320
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "33" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16380
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "34" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16440
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "35" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16500
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "36" Then
            ' 14400 + 36 * 60 = 14400 + 2160 = 16560.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16560
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "37" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16620
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "38" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16680
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "39" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16740
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "40" Then
            ' 14400 + 40 * 60 = 16800, which is 280 minutes in all.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16800
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "41" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16860
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "42" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16920
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "43" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 16980
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "44" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17040
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "45" Then
            ' 14400 + 45 * 60 = 17100, four and three quarter hours.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17100
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "46" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17160
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "47" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17220
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "48" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17280
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "49" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17340
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "50" Then
            ' 14400 + 50 * 60 = 17400.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17400
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "51" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17460
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "52" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17520
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "53" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17580
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "54" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17640
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "55" Then
            ' 14400 + 55 * 60 = 17700.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17700
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "56" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17760
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "57" Then
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17820
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "58" Then
            ' 14400 + 58 * 60 = 14400 + 3480 = 17880.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17880
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "4" And ComboBox2.SelectedItem = "59" Then
            ' 4 * 3600 + 59 * 60 = 14400 + 3540 = 17940. This is the largest position the dialog
            ' can set. An hours item above "4" matches no branch and shows the message.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 17940
            ' This close ends the hours "4" block at the 362nd condition, so this is the deepest
            ' seek branch in the chain. Only the "0"/"0" test, the 363rd, comes after it.
            Me.Close()
        ElseIf ComboBox1.SelectedItem = "0" And ComboBox2.SelectedItem = "0" Then
            ' This pair sits at the very end, yet no earlier branch tests hours "0" with minutes
            ' "0", so it behaves the same as if it were first. It is the only way to seek back to
            ' the start of the media. The ""/"0", "0"/"" and ""/"" pairs get no branch at all and
            ' reach the message below.
            Form8.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 0
            ' Closing here follows the same rule as every other seek branch: the dialog goes away
            ' only once a position has been set.
            Me.Close()
        Else
            ' Reached when the pair matches no branch above. That covers the empty/zero pairs that
            ' mean no time at all, a box left without a selection, and any item text outside "0"
            ' to "4" for hours or "0" to "59" for minutes. Me.Close is not called here, so the
            ' dialog stays open for a new pick. MsgBox is modal and returns once the user
            ' dismisses it.
            MsgBox("Vous devez sélectionner au moins une minute", vbInformation)
        End If


    End Sub

    ''' <summary>
    ''' Each click of Button1 runs langfr once, which reads the two combo boxes as they stand at
    ''' that moment. A pick that reaches the message leaves the dialog open, so the user can change
    ''' either box and click again, and the whole chain is tested afresh from its first condition.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        langfr()
    End Sub
End Class
