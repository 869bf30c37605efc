''' <summary>
''' Builds candidate names on the keywords tab from keywords, prefixes, suffixes and extensions,
''' each entered through an input box, and checks each name's availability through whois.
''' </summary>
Public Class KeywordsTests

    <Fact>
    Public Sub GenerateMakesANameOfEachKeywordPrefixSuffixAndExtension()
        Using f = Start()
            f.TabControl1.SelectedTab = f.TabPage5
            Answering(Sub() Click(f, "Button7_Click"), Typing("car"))
            Answering(Sub() Click(f, "Button7_Click"), Typing("bike"))
            ' An input box left unanswered adds no keyword.
            Answering(Sub() Click(f, "Button7_Click"))
            Answering(Sub() Click(f, "Button8_Click"), Typing("my"))
            Answering(Sub() Click(f, "Button12_Click"), Typing("com"))
            ' "com" and ".net" both end up as extensions with a leading dot.
            Answering(Sub() Click(f, "Button12_Click"), Typing(".net"))
            Answering(Sub() Click(f, "Button10_Click"), Typing("zone"))
            ' Remove does nothing without a selection, and removes the selected suffix.
            Click(f, "Button11_Click")
            Assert.Equal(1, f.ListBox2.Items.Count)
            f.ListBox2.SelectedIndex = 0
            Click(f, "Button11_Click")
            Click(f, "Button14_Click")
            ' The order is each keyword, bare and then with each prefix, each with each extension;
            ' the removed suffix adds nothing.
            Assert.Equal("car.com car.net mycar.com mycar.net bike.com bike.net mybike.com mybike.net", Names(f.ListView4))
            ' Row 3 is mycar.net: extension .net, length 5 for "mycar", and "-" in the other
            ' fields.
            Assert.Equal({"-", ".net", "5", "-", "-", "-", "-"}, f.ListView4.Items(3).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))
        End Using
    End Sub

    <Fact>
    Public Sub CheckMarksTakenNamesReservedAndFreeOnesAvailable()
        Using f = Start()
            f.TabControl1.SelectedTab = f.TabPage5
            ' A name without an extension has no whois server to ask.
            For Each name In {"takenname.com", "vendor.example", "nobodyhasthis.net", "mybrand"}
                f.TextBox7.Text = name
                Click(f, "Button41_Click")
            Next
            Click(f, "Button40_Click")
            ' Each row's status column and colour after Button40 has checked them.
            Dim status = f.ListView4.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.ForeColor.Name)
            ' takenname.com and vendor.example count as taken, and nobodyhasthis.net has no whois
            ' record.
            Assert.Equal({"Reserved Gray", "Reserved Gray", "Available Green", "Reserved Gray"}, status)
            Assert.Equal("Finished", f.StatusBar1.Panels(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AShortNameIsNotAdded()
        Using f = Start()
            f.TextBox7.Text = "ab"
            Click(f, "Button41_Click")
            ' Two letters is too short to add, and the text box keeps what was typed.
            Assert.Equal(0, f.ListView4.Items.Count)
            Assert.Equal("ab", f.TextBox7.Text)
        End Using
    End Sub

End Class
