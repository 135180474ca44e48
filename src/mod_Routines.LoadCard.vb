' Turns a card number held in the shared cTemp into a face value and a picture. LoadCard writes
' the rank into vTemp and puts the matching card image into pic_Temp on one of two forms. Card
' numbers run from 1 to 52 in four blocks of thirteen: spades, diamonds, clubs and hearts, in that
' order. The rank is the card's position inside its block. UseDeck chooses the form, CardForm when
' it is 1 and CardForm2 otherwise, and both branches use the same mapping. Callers must set cTemp
' and UseDeck before the call and read vTemp or pic_Temp afterwards, since nothing is returned.
Partial Module mod_Routines


    ' ******************************************************************
    ' PURPOSE :: Actually loads the card into the Temp picture
    ' ******************************************************************
    Public Sub LoadCard()
        ' Only the exact value 1 selects CardForm; every other UseDeck value, such as 0 or 2, goes
        ' to the Else branch and CardForm2. Supporting a third deck would therefore mean splitting
        ' this test, because as written any value other than 1 shows the CardForm2 pictures.
        If UseDeck = 1 Then
            ' The labels are arranged so that card n falls in suit block (n - 1) \ 13 and has rank
            ' ((n - 1) Mod 13) + 1. For n = 40 that gives block 3, hearts, and rank 1. There is no
            ' Case Else, so a cTemp that matches none of the 52 labels, such as 0 or 53, changes
            ' neither vTemp nor pic_Temp and leaves whatever an earlier call set.
            Select Case cTemp
                ' Spades occupy 1 to 13, where card number and rank coincide, so for these cards
                ' vTemp ends up as the same text as cTemp.
                Case "1"
                    ' vTemp holds only the rank as text and never the suit, so cards of equal rank
                    ' in different suits give the same vTemp; for example, cards 2 and 15 both
                    ' yield "2".
                    vTemp = "1"
                    ' pic_Temp receives the Image of the picture box reserved for this card on the
                    ' same form, replacing whatever image pic_Temp showed before.
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_1.Image
                Case "2"
                    vTemp = "2"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_2.Image
                Case "3"
                    vTemp = "3"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_3.Image
                Case "4"
                    vTemp = "4"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_4.Image
                Case "5"
                    vTemp = "5"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_5.Image
                Case "6"
                    vTemp = "6"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_6.Image
                Case "7"
                    vTemp = "7"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_7.Image
                Case "8"
                    vTemp = "8"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_8.Image
                Case "9"
                    vTemp = "9"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_9.Image
                Case "10"
                    vTemp = "10"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_10.Image
                Case "11"
                    vTemp = "11"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_11.Image
                Case "12"
                    vTemp = "12"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_12.Image
                Case "13"
                    vTemp = "13"
                    CardForm.pic_Temp.Image = CardForm.pic_Spade_13.Image
                ' Diamonds start here at 14, and the rank is the card number minus 13, so 14 gives
                ' "1" and 26 gives "13".
                Case "14"
                    ' Although this is the fourteenth card, vTemp restarts at "1" because rank
                    ' counts within the suit, so any code comparing vTemp values treats this card
                    ' and card 1 as equal.
                    vTemp = "1"
                    ' The suit reaches the screen only through which picture is copied:
                    ' pic_Diamond_1 here, against pic_Spade_1 for card 1.
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_1.Image
                Case "15"
                    vTemp = "2"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_2.Image
                Case "16"
                    vTemp = "3"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_3.Image
                Case "17"
                    vTemp = "4"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_4.Image
                Case "18"
                    vTemp = "5"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_5.Image
                Case "19"
                    vTemp = "6"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_6.Image
                Case "20"
                    vTemp = "7"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_7.Image
                Case "21"
                    vTemp = "8"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_8.Image
                Case "22"
                    vTemp = "9"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_9.Image
                Case "23"
                    vTemp = "10"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_10.Image
                Case "24"
                    vTemp = "11"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_11.Image
                Case "25"
                    vTemp = "12"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_12.Image
                Case "26"
                    vTemp = "13"
                    CardForm.pic_Temp.Image = CardForm.pic_Diamond_13.Image
                ' Clubs cover 27 to 39, with rank equal to the card number minus 26; for example,
                ' 33 minus 26 gives "7".
                Case "27"
                    vTemp = "1"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_1.Image
                Case "28"
                    vTemp = "2"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_2.Image
                Case "29"
                    vTemp = "3"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_3.Image
                Case "30"
                    vTemp = "4"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_4.Image
                Case "31"
                    vTemp = "5"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_5.Image
                Case "32"
                    vTemp = "6"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_6.Image
                Case "33"
                    vTemp = "7"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_7.Image
                Case "34"
                    vTemp = "8"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_8.Image
                Case "35"
                    vTemp = "9"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_9.Image
                Case "36"
                    vTemp = "10"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_10.Image
                Case "37"
                    vTemp = "11"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_11.Image
                Case "38"
                    vTemp = "12"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_12.Image
                Case "39"
                    vTemp = "13"
                    CardForm.pic_Temp.Image = CardForm.pic_Club_13.Image
                ' Hearts cover 40 to 52, with rank equal to the card number minus 39. This is the
                ' last block, so no number above 52 has a label.
                Case "40"
                    vTemp = "1"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_1.Image
                Case "41"
                    vTemp = "2"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_2.Image
                Case "42"
                    vTemp = "3"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_3.Image
                Case "43"
                    vTemp = "4"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_4.Image
                Case "44"
                    vTemp = "5"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_5.Image
                Case "45"
                    vTemp = "6"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_6.Image
                Case "46"
                    vTemp = "7"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_7.Image
                Case "47"
                    vTemp = "8"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_8.Image
                Case "48"
                    vTemp = "9"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_9.Image
                Case "49"
                    vTemp = "10"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_10.Image
                Case "50"
                    vTemp = "11"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_11.Image
                Case "51"
                    vTemp = "12"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_12.Image
                ' Card 52 is the highest label, and 52 minus 39 gives rank "13", the top of the
                ' range vTemp can take.
                Case "52"
                    vTemp = "13"
                    CardForm.pic_Temp.Image = CardForm.pic_Heart_13.Image
            End Select
        Else
            ' Same numbering and ranks as the CardForm branch, but every image is read from and
            ' written to CardForm2. Any change to the mapping has to be made in both branches, or
            ' the two decks would give different ranks or pictures for the same card number.
            Select Case cTemp
                ' Spades again occupy 1 to 13, and the rank equals the card number, exactly as in
                ' the first branch.
                Case "1"
                    vTemp = "1"
                    ' This writes into CardForm2's pic_Temp only, so CardForm's pic_Temp is left
                    ' as it was whenever UseDeck is not 1, and the first branch likewise never
                    ' touches CardForm2.
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_1.Image
                Case "2"
                    vTemp = "2"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_2.Image
                Case "3"
                    vTemp = "3"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_3.Image
                Case "4"
                    vTemp = "4"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_4.Image
                Case "5"
                    vTemp = "5"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_5.Image
                Case "6"
                    vTemp = "6"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_6.Image
                Case "7"
                    vTemp = "7"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_7.Image
                Case "8"
                    vTemp = "8"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_8.Image
                Case "9"
                    vTemp = "9"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_9.Image
                Case "10"
                    vTemp = "10"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_10.Image
                Case "11"
                    vTemp = "11"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_11.Image
                Case "12"
                    vTemp = "12"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_12.Image
                Case "13"
                    vTemp = "13"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Spade_13.Image
                ' Diamonds run from 14 to 26; for example, card 20 gives rank "7" from 20 minus
                ' 13.
                Case "14"
                    vTemp = "1"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_1.Image
                Case "15"
                    vTemp = "2"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_2.Image
                Case "16"
                    vTemp = "3"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_3.Image
                Case "17"
                    vTemp = "4"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_4.Image
                Case "18"
                    vTemp = "5"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_5.Image
                Case "19"
                    vTemp = "6"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_6.Image
                Case "20"
                    vTemp = "7"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_7.Image
                Case "21"
                    vTemp = "8"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_8.Image
                Case "22"
                    vTemp = "9"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_9.Image
                Case "23"
                    vTemp = "10"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_10.Image
                Case "24"
                    vTemp = "11"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_11.Image
                Case "25"
                    vTemp = "12"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_12.Image
                Case "26"
                    vTemp = "13"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Diamond_13.Image
                ' Clubs run from 27 to 39; for example, card 39 gives rank "13" from 39 minus 26.
                Case "27"
                    vTemp = "1"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_1.Image
                Case "28"
                    vTemp = "2"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_2.Image
                Case "29"
                    vTemp = "3"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_3.Image
                Case "30"
                    vTemp = "4"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_4.Image
                Case "31"
                    vTemp = "5"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_5.Image
                Case "32"
                    vTemp = "6"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_6.Image
                Case "33"
                    vTemp = "7"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_7.Image
                Case "34"
                    vTemp = "8"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_8.Image
                Case "35"
                    vTemp = "9"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_9.Image
                Case "36"
                    vTemp = "10"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_10.Image
                Case "37"
                    vTemp = "11"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_11.Image
                Case "38"
                    vTemp = "12"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_12.Image
                Case "39"
                    vTemp = "13"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Club_13.Image
                ' Hearts run from 40 to 52; for example, card 45 gives rank "6" from 45 minus 39.
                Case "40"
                    vTemp = "1"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_1.Image
                Case "41"
                    vTemp = "2"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_2.Image
                Case "42"
                    vTemp = "3"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_3.Image
                Case "43"
                    vTemp = "4"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_4.Image
                Case "44"
                    vTemp = "5"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_5.Image
                Case "45"
                    vTemp = "6"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_6.Image
                Case "46"
                    vTemp = "7"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_7.Image
                Case "47"
                    vTemp = "8"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_8.Image
                Case "48"
                    vTemp = "9"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_9.Image
                Case "49"
                    vTemp = "10"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_10.Image
                Case "50"
                    vTemp = "11"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_11.Image
                Case "51"
                    vTemp = "12"
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_12.Image
                Case "52"
                    vTemp = "13"
                    ' The image comes from CardForm2's own heart picture rather than CardForm's,
                    ' so the second deck's artwork is what appears whenever UseDeck is anything
                    ' other than 1.
                    CardForm2.pic_Temp.Image = CardForm2.pic_Heart_13.Image
            End Select
        End If
    End Sub

End Module
