' Shuffles one, two, six or eight 52-card decks into a string of card numbers separated by dashes,
' then reads that string back one card at a time to show each card's picture. Shuffle_Cards fills
' the shared strAllCards according to NumDecks. GetCardValue takes the leading number off
' strAllCards and puts it in TempCard. Load_Card turns TempCard into an image on CardForm. All
' three work through module-wide variables, so the string must be built before it is read, and
' each number read before it is shown.
Option Strict Off
Option Explicit On
Module mod_Card_Routines
	
	''' <summary>
	''' Gives every card in NumDecks decks a distinct number from 1 to 52 times NumDecks, and writes
	''' the shuffled order to strAllCards as each number followed by a dash, for example
	''' "17-3-52-...-9-". A NumDecks value other than 1, 2, 6 or 8 matches no case and leaves
	''' strAllCards as it was.
	''' </summary>
	Public Sub Shuffle_Cards()
		
		Select Case NumDecks
			
			Case 1
				
				' Seeds Rnd from the system timer, so each shuffle gives a different order.
				Randomize()
				I = 0
				J = 0
				strAllCards = ""
				strChar = ""
				strTemp = ""
				
				' NewDeck(1 To 52) gets the shuffled cards; slot 0 and the spare slots 53 and 54
				' stay 0 and are trimmed off the string below.
				Dim NewDeck(0 To 54) As Integer
				Dim CardUsed(0 To 54) As Integer
				
				' Rnd is in [0, 1), so Int(Rnd * 52 + 1) is always a whole number from 1 to 52.
				I = Int(Rnd * 52 + 1)
				
				For J = 1 To 52
					' Redraws until it hits a number not yet dealt, so each of the 52 numbers
					' lands exactly once; the last slots can take many draws because few numbers
					' are left.
					Do While CardUsed(I) = 1
						I = Int(Rnd * 52 + 1)
					Loop 
					CardUsed(I) = 1
					NewDeck(J) = I
				Next J
				
				' Walks slots 0 to 54, giving "-0", then "-n" for each card, then "-0-0". For one
				' deck that is 2 + 147 + 4 = 153 characters, where 147 is the 95 digits of the
				' numbers 1 to 52 plus their 52 dashes.
				For I = 0 To 54
					strChar = CStr(NewDeck(I))
					strTemp = strTemp & "-" & strChar
				Next I
				
				' Left(150) cuts the trailing "0-0" so that a dash ends the last card. Right(147)
				' then drops the leading "-0-", leaving only the 52 numbers, each followed by a
				' dash.
				strTemp = Left(strTemp, 150)
				strAllCards = Right(strTemp, 147)
				
			Case 2
				
				Randomize()
				I = 0
				J = 0
				strAllCards = ""
				strChar = ""
				strTemp = ""
				
				Dim NewDeck(0 To 106) As Integer
				Dim CardUsed(0 To 106) As Integer
				
				I = Int(Rnd * 104 + 1)
				
				For J = 1 To 104
					Do While CardUsed(I) = 1
						I = Int(Rnd * 104 + 1)
					Loop 
					CardUsed(I) = 1
					NewDeck(J) = I
				Next J
				
				For I = 0 To 106
					strChar = CStr(NewDeck(I))
					strTemp = strTemp & "-" & strChar
				Next I
				
				
				' The string is 314 characters: Left drops the "0-0" of the spare slots 105 and 106,
				' so a dash still ends the last card.
				strTemp = Left(strTemp, 311)
				' Right drops the leading "-0-"; the 308 characters left are the 204 digits of the
				' numbers 1 to 104 plus 104 dashes.
				strAllCards = Right(strTemp, 308)
				
				
			Case 6
				
				Randomize()
				I = 0
				J = 0
				strAllCards = ""
				strChar = ""
				strTemp = ""
				
				Dim NewDeck(0 To 312) As Integer
				Dim CardUsed(0 To 312) As Integer
				
				I = Int(Rnd * 312 + 1)
				
				For J = 1 To 312
					Do While CardUsed(I) = 1
						I = Int(Rnd * 312 + 1)
					Loop 
					CardUsed(I) = 1
					NewDeck(J) = I
				Next J
				
				For I = 0 To 312
					strChar = CStr(NewDeck(I))
					strTemp = strTemp & "-" & strChar
				Next I
				
				' The built string is 1142 characters ("-0" plus 828 digits and 312 dashes), so
				' Left(1143) keeps all of it.
				strTemp = Left(strTemp, 1143)
				' Right drops the leading "-0-" that the empty slot 0 adds. There is no spare slot, so
				' the dash that ends the last card is added here.
				strAllCards = Right(strTemp, 1139) & "-"
				
			Case 8
				
				Randomize()
				I = 0
				J = 0
				strAllCards = ""
				strChar = ""
				strTemp = ""
				
				Dim NewDeck(0 To 418) As Integer
				Dim CardUsed(0 To 418) As Integer
				
				I = Int(Rnd * 416 + 1)
				
				For J = 1 To 416
					Do While CardUsed(I) = 1
						I = Int(Rnd * 416 + 1)
					Loop 
					CardUsed(I) = 1
					NewDeck(J) = I
				Next J
				
				For I = 0 To 416
					strChar = CStr(NewDeck(I))
					strTemp = strTemp & "-" & strChar
				Next I
				
				' The built string is 1558 characters ("-0" plus 1140 digits and 416 dashes), so
				' Left(1559) keeps all of it.
				strTemp = Left(strTemp, 1559)
				' Right drops the leading "-0-" that the empty slot 0 adds. The loop stops before the
				' spare slots, so the dash that ends the last card is added here.
				strAllCards = Right(strTemp, 1555) & "-"
				
		End Select
		
	End Sub
	
	''' <summary>
	''' Takes the first card number off the front of strAllCards into TempCard and cuts strAllCards
	''' past that number's dash, so repeated calls deal the shuffled cards in order. It reads at
	''' most four characters, enough for a number of up to 416 and its dash. It expects strAllCards
	''' to start with a number, as Shuffle_Cards leaves it. Example: "37-5-..." reads '3' and '7',
	''' meets the dash at I = 3, sets TempCard to 37 and keeps "5-...".
	''' </summary>
	Public Sub GetCardValue()
		strTemp = ""
		For I = 1 To 4
			If Mid(strAllCards, I, 1) <> "-" Then
				strTemp = strTemp & Mid(strAllCards, I, 1)
				
				' TempCard follows the digits read so far; the dash branch sets the final value.
				TempCard = CInt(strTemp)
			Else
				TempCard = CInt(strTemp)
				Z = Len(strAllCards)
				Z = Z - I
				strAllCards = Right(strAllCards, Z)
				Exit Sub
			End If
		Next I
		
	End Sub
	
	''' <summary>
	''' Shows card TempCard by setting CardForm.pic_Card to the image of one of 52 picture boxes on
	''' CardForm. Each case lists the same card from all eight decks, 52 apart, so the picture
	''' depends only on (TempCard - 1) Mod 52. Remainders 0 to 12 are spades, 13 to 25 diamonds, 26
	''' to 38 clubs and 39 to 51 hearts, with rank equal to the remainder Mod 13 plus one.
	''' </summary>
	Public Sub Load_Card()
		
        Select Case TempCard
            ' TempCard 0 leaves the current picture in place, and so does any number outside 1 to
            ' 416, which no case lists.
            Case 0
                Exit Sub
            Case 1, 53, 105, 157, 209, 261, 313, 365
                CardForm.pic_Card.Image = CardForm.pic_Spade_1.Image
                Exit Sub
            Case 2, 54, 106, 158, 210, 262, 314, 366
                CardForm.pic_Card.Image = CardForm.pic_Spade_2.Image
                Exit Sub
            Case 3, 55, 107, 159, 211, 263, 315, 367
                CardForm.pic_Card.Image = CardForm.pic_Spade_3.Image
                Exit Sub
            Case 4, 56, 108, 160, 212, 264, 316, 368
                CardForm.pic_Card.Image = CardForm.pic_Spade_4.Image
                Exit Sub
            Case 5, 57, 109, 161, 213, 265, 317, 369
                CardForm.pic_Card.Image = CardForm.pic_Spade_5.Image
                Exit Sub
            Case 6, 58, 110, 162, 214, 266, 318, 370
                CardForm.pic_Card.Image = CardForm.pic_Spade_6.Image
                Exit Sub
            Case 7, 59, 111, 163, 215, 267, 319, 371
                CardForm.pic_Card.Image = CardForm.pic_Spade_7.Image
                Exit Sub
            Case 8, 60, 112, 164, 216, 268, 320, 372
                CardForm.pic_Card.Image = CardForm.pic_Spade_8.Image
                Exit Sub
            Case 9, 61, 113, 165, 217, 269, 321, 373
                CardForm.pic_Card.Image = CardForm.pic_Spade_9.Image
                Exit Sub
            Case 10, 62, 114, 166, 218, 270, 322, 374
                CardForm.pic_Card.Image = CardForm.pic_Spade_10.Image
                Exit Sub
            ' Example: 219 - 1 = 218, and 218 Mod 52 = 10, the eleventh spade.
            Case 11, 63, 115, 167, 219, 271, 323, 375
                CardForm.pic_Card.Image = CardForm.pic_Spade_11.Image
                Exit Sub
            Case 12, 64, 116, 168, 220, 272, 324, 376
                CardForm.pic_Card.Image = CardForm.pic_Spade_12.Image
                Exit Sub
            Case 13, 65, 117, 169, 221, 273, 325, 377
                CardForm.pic_Card.Image = CardForm.pic_Spade_13.Image
                Exit Sub
            Case 14, 66, 118, 170, 222, 274, 326, 378
                CardForm.pic_Card.Image = CardForm.pic_Diamond_1.Image
                Exit Sub
            Case 15, 67, 119, 171, 223, 275, 327, 379
                CardForm.pic_Card.Image = CardForm.pic_Diamond_2.Image
                Exit Sub
            Case 16, 68, 120, 172, 224, 276, 328, 380
                CardForm.pic_Card.Image = CardForm.pic_Diamond_3.Image
                Exit Sub
            Case 17, 69, 121, 173, 225, 277, 329, 381
                CardForm.pic_Card.Image = CardForm.pic_Diamond_4.Image
                Exit Sub
            Case 18, 70, 122, 174, 226, 278, 330, 382
                CardForm.pic_Card.Image = CardForm.pic_Diamond_5.Image
                Exit Sub
            Case 19, 71, 123, 175, 227, 279, 331, 383
                CardForm.pic_Card.Image = CardForm.pic_Diamond_6.Image
                Exit Sub
            Case 20, 72, 124, 176, 228, 280, 332, 384
                CardForm.pic_Card.Image = CardForm.pic_Diamond_7.Image
                Exit Sub
            Case 21, 73, 125, 177, 229, 281, 333, 385
                CardForm.pic_Card.Image = CardForm.pic_Diamond_8.Image
                Exit Sub
            Case 22, 74, 126, 178, 230, 282, 334, 386
                CardForm.pic_Card.Image = CardForm.pic_Diamond_9.Image
                Exit Sub
            Case 23, 75, 127, 179, 231, 283, 335, 387
                CardForm.pic_Card.Image = CardForm.pic_Diamond_10.Image
                Exit Sub
            Case 24, 76, 128, 180, 232, 284, 336, 388
                CardForm.pic_Card.Image = CardForm.pic_Diamond_11.Image
                Exit Sub
            Case 25, 77, 129, 181, 233, 285, 337, 389
                CardForm.pic_Card.Image = CardForm.pic_Diamond_12.Image
                Exit Sub
            Case 26, 78, 130, 182, 234, 286, 338, 390
                CardForm.pic_Card.Image = CardForm.pic_Diamond_13.Image
                Exit Sub
            Case 27, 79, 131, 183, 235, 287, 339, 391
                CardForm.pic_Card.Image = CardForm.pic_Club_1.Image
                Exit Sub
            Case 28, 80, 132, 184, 236, 288, 340, 392
                CardForm.pic_Card.Image = CardForm.pic_Club_2.Image
                Exit Sub
            Case 29, 81, 133, 185, 237, 289, 341, 393
                CardForm.pic_Card.Image = CardForm.pic_Club_3.Image
                Exit Sub
            Case 30, 82, 134, 186, 238, 290, 342, 394
                CardForm.pic_Card.Image = CardForm.pic_Club_4.Image
                Exit Sub
            Case 31, 83, 135, 187, 239, 291, 343, 395
                CardForm.pic_Card.Image = CardForm.pic_Club_5.Image
                Exit Sub
            Case 32, 84, 136, 188, 240, 292, 344, 396
                CardForm.pic_Card.Image = CardForm.pic_Club_6.Image
                Exit Sub
            Case 33, 85, 137, 189, 241, 293, 345, 397
                CardForm.pic_Card.Image = CardForm.pic_Club_7.Image
                Exit Sub
            Case 34, 86, 138, 190, 242, 294, 346, 398
                CardForm.pic_Card.Image = CardForm.pic_Club_8.Image
                Exit Sub
            Case 35, 87, 139, 191, 243, 295, 347, 399
                CardForm.pic_Card.Image = CardForm.pic_Club_9.Image
                Exit Sub
            Case 36, 88, 140, 192, 244, 296, 348, 400
                CardForm.pic_Card.Image = CardForm.pic_Club_10.Image
                Exit Sub
            Case 37, 89, 141, 193, 245, 297, 349, 401
                CardForm.pic_Card.Image = CardForm.pic_Club_11.Image
                Exit Sub
            Case 38, 90, 142, 194, 246, 298, 350, 402
                CardForm.pic_Card.Image = CardForm.pic_Club_12.Image
                Exit Sub
            Case 39, 91, 143, 195, 247, 299, 351, 403
                CardForm.pic_Card.Image = CardForm.pic_Club_13.Image
                Exit Sub
            Case 40, 92, 144, 196, 248, 300, 352, 404
                CardForm.pic_Card.Image = CardForm.pic_Heart_1.Image
                Exit Sub
            Case 41, 93, 145, 197, 249, 301, 353, 405
                CardForm.pic_Card.Image = CardForm.pic_Heart_2.Image
                Exit Sub
            Case 42, 94, 146, 198, 250, 302, 354, 406
                CardForm.pic_Card.Image = CardForm.pic_Heart_3.Image
                Exit Sub
            Case 43, 95, 147, 199, 251, 303, 355, 407
                CardForm.pic_Card.Image = CardForm.pic_Heart_4.Image
                Exit Sub
            Case 44, 96, 148, 200, 252, 304, 356, 408
                CardForm.pic_Card.Image = CardForm.pic_Heart_5.Image
                Exit Sub
            Case 45, 97, 149, 201, 253, 305, 357, 409
                CardForm.pic_Card.Image = CardForm.pic_Heart_6.Image
                Exit Sub
            Case 46, 98, 150, 202, 254, 306, 358, 410
                CardForm.pic_Card.Image = CardForm.pic_Heart_7.Image
                Exit Sub
            Case 47, 99, 151, 203, 255, 307, 359, 411
                CardForm.pic_Card.Image = CardForm.pic_Heart_8.Image
                Exit Sub
            Case 48, 100, 152, 204, 256, 308, 360, 412
                CardForm.pic_Card.Image = CardForm.pic_Heart_9.Image
                Exit Sub
            Case 49, 101, 153, 205, 257, 309, 361, 413
                CardForm.pic_Card.Image = CardForm.pic_Heart_10.Image
                Exit Sub
            Case 50, 102, 154, 206, 258, 310, 362, 414
                CardForm.pic_Card.Image = CardForm.pic_Heart_11.Image
                Exit Sub
            Case 51, 103, 155, 207, 259, 311, 363, 415
                CardForm.pic_Card.Image = CardForm.pic_Heart_12.Image
                Exit Sub
            ' 416, the last card of eight decks, gives (416 - 1) Mod 52 = 51, the thirteenth
            ' heart.
            Case 52, 104, 156, 208, 260, 312, 364, 416
                CardForm.pic_Card.Image = CardForm.pic_Heart_13.Image
                Exit Sub
        End Select
		
	End Sub
End Module
