Namespace PRIRELOR.Miscx
	''' <summary>
	''' A fixed pool of trivia lines for idle screens, picked by index or at random.
	''' </summary>
	Public Class Facts
		''' <summary>
		''' getFact uses plain array positions, so reordering or removing entries changes which text
		''' a stored index returns.
		''' </summary>
		Private Shared factList() As String = {
			"Movie trailers got their name because they were originally shown after the movie.",
			"Rubber bands last longer when refrigerated.",
			"The real name of Monopoly mascot Uncle Pennybags is Milburn Pennybags.",
			"Women blink nearly twice as much as men.",
			"Pogonophobia is the fear of beards.",
			"Oreo has made enough cookies to span five back and forth trips to the moon.",
			"Edgar Allan Poe married his thirteen-year-old cousin.",
			"Salt used to be a currency.",
			"Your fingernails grow faster on your dominant hand.",
			"In 10 minutes, a hurricane releases more energy than all the world’s nuclear weapons combined.",
			"Sloths can hold their breath for longer than dolphins.",
			"A giraffe can go longer without water than a camel can.",
			"On average, 100 people choke to death on ballpoint pens every year.",
			"A dragonfly has a lifespan of only 24 hours.",
			"On average, a human being will spend up to two weeks kissing in their lifetime.",
			"The average adult spends more time on the toilet than they do exercising.",
			"Honey is the only food that does not spoil.",
			"Toy Story helped sell the Etch-a-Sketch.",
			"Four out of five children recognize the Mcdonald’s logo at three years old.",
			"Barbie and Ken broke up in 2004. (They got back together in 2011.)",
			"One single teaspoon of honey represents the life work of 12 bees.",
			"It’s impossible to tickle yourself.",
			"Queen Elizabeth II is a trained mechanic.",
			"It’s impossible for you to lick your own elbow.",
			"Cap’n Crunch’s full name is Captain Horatio Magellan Crunch.",
			"Venus is the only planet that rotates clockwise.",
			"The Main Library at Indiana University sinks over an inch every year. Engineers failed to account for the weight of all the books that it would eventually hold.",
			"Dolphins give each other names.",
			"Frank Sinatra was offered the starring role in Die Hard when he was in his 70s.",
			"One man set a world record by putting on 260 T-shirts at once.",
			"There is a metallic asteroid shaped like a dog bone named 'Kleopatra.'",
			"A 'jiffy' is about one trillionth of a second.",
			"The cigarette lighter was invented before the match.",
			"Dragonflies have six legs but can’t walk.",
			"It’s possible to lead a cow upstairs… but not downstairs.",
			"Pope John Paul II was an honorary Harlem Globetrotter.",
			"Mulan has the highest kill-count of any Disney character.",
			"3.6 cans of Spam are consumed each second.",
			"The average American looks at eight houses before buying one.",
			"Most pandas in the world are on loan from China.",
			"A snail can sleep for three years.",
			"Your stomach produces a new layer of mucus every two weeks so that it doesn’t digest itself.",
			"Right handed people, on average, live nine years longer than left handed people.",
			"Women have more tastebuds than men.",
			"Women see more colors than men.",
			"People used to answer the phone by saying 'ahoy' instead of 'hello.'",
			"The number of dimples on a regulation golf ball is 336 dimples.",
			"Al Capone’s business card said he was a used furniture dealer.",
			"Taco Bell was named after its owner, Glen Bell.",
			"The average American spends about 2.5 days a year looking for lost items.",
			"'Go' is the shortest complete sentence in the English language.",
			"Only one person in two billion will live to be 116 or older.",
			"The U.S. Air Force introduced Bob Ross to painting.",
			"A crocodile cannot stick its tongue out.",
			"Punctuation wasn’t always a part of our written language",
			"Alaska is the only state whose name is on one row on a keyboard",
			"There are 32 muscles in a cat’s ear",
			"A giraffe can clean its ears with its 21-inch tongue",
			"The King of Hearts is the only king in a deck of cards without a mustache",
			"Animals that lay eggs don’t have belly buttons",
			"Nutmeg is extremely poisonous if injected intravenously",
			"Montpelier, Vermont, is the only US State, capital without a McDonald’s",
			"Americans, on average, eat 18 acres of pizza every day",
			"Pound cake originally included a pound of all of its ingredients",
			"The chicken and the ostrich are the closest living relatives of the Tyrannosaurus rex",
			" About 11,000 Americans injure themselves while trying out weird sexual positions per year",
			"More than two-thirds of millennials sleep nude",
			" The only real person to be a Pez head was Betsy Ross",
			"Queen Elizabeth II’s cows sleep on waterbeds",
			"If you plug your nose, you can’t tell the difference between an apple, a potato, and an onion",
			"A British teen changed his name to 'Captain Fantastic Faster Than Superman Spiderman Batman Wolverine Hulk And The Flash Combined",
			"Basenji dogs are the only breed that doesn’t bark",
			"You can’t hunt camels in Arizona",
			"On average, people fear spiders more than they do death",
			" Junk food is as addictive as drugs",
			"'Schoolmaster' is an anagram of 'the classroom",
			"The sun makes up more than 99 percent of our solar system’s mass",
			"Hummingbirds are the only animals that can fly backward",
			"Many oranges are actually green",
			"There are 293 ways to make a change for a dollar",
			"The average person has four to six dreams a night",
			"It’s possible to turn peanut butter into diamonds",
			"The largest bill to go into circulation in the United States was a $10,000 note",
			"You spray 2.5 drops of saliva per word",
			"The tallest supported bamboo sculpture Is more than 164-feet high",
			"Messages from your brain travel along your nerves at up to 200 miles per hour",
			"Finland has the most metal bands per capita",
			"Massachusetts Is home to Busta Rhymes Island",
			"There's a tiny home in Virginia called the 'Spite House' because that’s why it was built",
			"An earthquake might have shrunk Mount Everest",
			"Apple seeds contain cyanide",
			"The cheesiest pizza ever was topped with 154 varieties of cheese",
			"There are giant technicolor squirrels in India",
			"A shark is the only animal that can blink both its eyes",
			"You would likely 'mutate' in space without a spacesuit",
			"In most advertisements, including newspapers, the time displayed on a watch is 10:10",
			"There are around 16 million people alive today that are direct descendants of Genghis Khan",
			"An ostrich’s eye is bigger than its brain",
			"There’s a city called 'Rome' on every continent except Antarctica",
			"The opposite sides of a die will always add up to seven",
			"Marie Curie’s 100-year-old belongings are still radioactive",
			"A dentist invented the electric chair",
			"Barbie’s full name is Barbara Millicent Roberts",
			"The inventor of Pringles is buried in a Pringles can",
			"A cubic inch of human bone can bear the weight of five standard pickup trucks",
			"Sweat doesn’t smell bad",
			"The only domestic animal not mentioned in the Bible is the cat",
			"Thirty-five percent of the people who use personal ads or online apps for dating are already married",
			"In old Christian art, good angels were red and Satan was blue",
			"Ketchup was used medicinally in the early 1800s",
			"Every time you lick a stamp, you consume one-tenth of a calorie",
			"The first Nerf ball package claimed the toy 'can’t hurt babies or old people",
			"The tool used to measure your feet at the shoe store is called a 'Brannock Device",
			"According to the Bible, the chicken came before the egg",
			"You produce about six pounds of stool per week",
			"Cats can’t taste sweet things because of a genetic defect",
			"A frigate bird can sleep while it flies",
			"Octopuses and squid have three hearts",
			" The average person falls asleep in seven minutes",
			"Those metal studs on your jeans have a purpose. They're placed on certain spots to add extra support where the denim is more likely to wear out and rip",
			"Women hiccup less than men",
			"A cat’s jaw cannot move sideways",
			"In 2016, Mozart sold more CDs than Beyonce",
			"Slinkies are 82 feet long",
			"Most car horns are in the key of F",
			"Riding roller coasters can help you pass kidney stones",
			"'Dreamt' is the only word in the English language that ends with 'mt",
			"Jupiter is twice as large as all the other planets combined",
			"A pig’s orgasm lasts for 30 minutes",
			"The Super Soaker was designed and invented by a NASA engineer",
			"In ancient Egypt, priests plucked EVERY hair from their bodies, including their eyebrows and eyelashes",
			"Your body contains about 100,000 miles of blood vessels",
			"New Jersey grows two-thirds of the world’s eggplants",
			"Ravens know when someone is spying on them",
			"There Is only one walled city in North America",
			"The first email was sent by Ray Tomlinson to himself in 1971",
			"You are 13.8 percent more likely to die on your birthday",
			"Mosquitoes are attracted to people who just ate bananas",
			"More Monopoly money is printed in a year, than real money throughout the world",
			"Space travel makes mice run in loops",
			"Emus and kangaroos cannot walk backward",
			"The average American produces 4.5 pounds of trash per day",
			"Almonds are members of the peach family",
			"The footprints made on the moon will be there for 100 million years",
			"A Greek-Canadian man invented the 'Hawaiian' pizza",
			"Antarctica is the largest unclaimed territory on Earth",
			"The largest scrambled eggs ever made weighed nearly 3.5 tons",
			"Flamingos can only eat with their heads upside down",
			"Playing dance music can help ward off mosquitoes",
			"Reindeer Like to eat bananas",
			" Astronauts are Not allowed to eat beans before they go into space because passing wind in a spacesuit damages them",
			"There are 10 times more stars in the night sky than grains of sand in the world's deserts and beaches",
			"A piece of paper can be folded no more than 9 times",
			"The flea can jump 350 times its body length",
			"The placement of a donkey’s eyes in its’ head enables it to see all four feet at all times",
			"Honey is the only natural food made without destroying any life",
			"The name Wendy was made up for the book 'Peter Pan",
			" Our eyes are always the same size from birth",
			" A chameleon can move its eyes in two different directions at the same time",
			" It’s impossible to sneeze with your eyes open",
			"Bees have 5 eyes",
			"Most collect calls are made on father’s day",
			"The Oscars given out during World War II were made of wood",
			"Napoleon’s penis was sold to an American Urologist for $40,000",
			"The average person with the average stride living until 80 will walk a distance of around 110,000 miles. Which Is the equivalent of walking about 5 times around the Earth, right on the equator",
			"The thumbnail grows the slowest And the middle nail the fastest, nearly four times faster than toenails",
			"A pound of potato chips costs two hundred times more than a pound of potatoes",
			"The average person spends 6 months of their life sitting at red lights",
			"The average American/Canadian will eat about 11.9 pounds of cereal per year!",
			"Barbie's measurements, if she were life-size, would be 39-29-33",
			"You spend 92 days of your life on the toilet",
			"On average, Americans’ favorite smell is banana",
			"One-quarter of your body’s bones are in your feet",
			"Americans eat an estimated 13 billion hamburgers each year",
			"Dexterous comes from the Latin word dexter, meaning 'on the right side'. Since most people are right-handed, and therefore do things more easily with their right hand",
			"Maine is the only state whose name is just one syllable",
			"Airlines saved $40,000 in 1987 by eliminating one olive from each salad served in first-class",
			"Hershey’s makes one million miles of Twizzlers every year",
			"Honey is the only food that does not spoil",
			"Dr. Seuss invented the word 'nerd",
			"Stewardesses is the longest word typed with only the left hand",
			"'Spoonfeed' is the longest English word with its letters in reverse alphabetical order",
			"The 'pound' key on your keyboard (#) is called an octotroph",
			"TYPEWRITER is the longest word you can type using only the letters on one row of the keyboard",
			"The infinity sign is called a lemniscate",
			"No word in the English language rhymes with 'MONTH",
			"The most common password is '123456",
			"The 'dot' over the letter 'i' is called a tittle",
			"Sleeping through summer is called 'estivation",
			"A group of hippos is called a 'bloat",
			"Rainbows were called 'bows of promise' in Victorian English",
			"The lint in the bottom of your pocket has a name, gnurr",
			"If you open your eyes in a pitch-black room, the color you’ll see is called 'eigengrau'",
			"A Harry Potter book filled with typos sold for $90,000",
			"Pulsar spelled backwards is Raslup"}

		''' <summary>
		''' Counts entries directly from the array, so it tracks the list with no separate count to
		''' keep in step. getFactNumber scales its random draw by this value, and getFact accepts
		''' indices up to one less than it.
		''' </summary>
		Public Shared Function getTotal() As Integer
			Return factList.Length
		End Function
		''' <summary>
		''' i must be 0 to getTotal() - 1; anything else throws IndexOutOfRangeException.
		''' </summary>
		Public Shared Function getFact(ByVal i As Integer) As String
			' This is a plain array lookup with no bounds handling of its own. getRandomFact stays
			' in range only because getFactNumber folds any out-of-range draw back to 0.
			Return factList(i)
		End Function

		''' <summary>
		''' Returns an index for getFact from 0 to getTotal() - 1. Draws that round up to getTotal()
		''' are sent to 0, which keeps the spread even. With 10 entries, index 0 gets draws up to
		''' about 0.05 (0.04 × 10 = 0.4 rounds to 0) and draws from about 0.95 up (0.97 × 10 = 9.7
		''' rounds to 10, then becomes 0). Those are two half-width slices that together match the
		''' 0.1-wide slice each other index gets.
		''' </summary>
		Friend Shared Function getFactNumber() As Integer
			' Reseeds on every call from the current millisecond, a value from 0 to 999.
			Randomize(Now.Millisecond)
			Dim fac As Integer

			' Rnd is in [0, 1) and the assignment to Integer rounds rather than truncates, so fac
			' can equal getTotal(). With 200 entries, 0.998 × 200 = 199.6 becomes 200, which the
			' check below catches.
			fac = Rnd() * getTotal()

			' The branches act as a clamp. Anything outside 0 to getTotal() - 1 comes back as 0
			' because the function returns Integer, and only values already in range pass through
			' unchanged.
			If fac < 0 Then
				' Nothing as an Integer is 0, so an out-of-range draw returns the first fact.
				Return Nothing
			ElseIf fac >= getTotal() Then
				' This branch is reached when the rounded draw equals getTotal(). With 10 entries,
				' a draw of 0.99 gives 9.9, which rounds to 10 and lands here, so the caller
				' receives index 0.
				Return Nothing
			Else
				' The value is already a valid array index, so getFact can use it directly.
				Return fac
			End If
		End Function

		''' <summary>
		''' getFactNumber only hands back indices inside the array, so this call does not reach the
		''' IndexOutOfRangeException that getFact can throw for a bad index. Being Friend, it can be
		''' called only from within the same assembly.
		''' </summary>
		Friend Shared Function getRandomFact() As String
			' Wraps the fact as "Did you know, <fact>." for display.
			Return "Did you know, " & getFact(getFactNumber()) & "."
		End Function

	End Class

	''' <summary>
	''' Packs a point as the text "X*Y!".
	''' </summary>
	Public Class PointExtra
		Public Shared Function Compile(ByVal p As Point) As String
			' For example, (12, -3) becomes "12*-3!".
			Return p.X & "*" & p.Y & "!"
		End Function

		''' <summary>
		''' The separators must match Compile: '!' ends the block and '*' splits X from Y.
		''' </summary>
		Public Shared Function Decompile(ByRef data As String) As Point
			Decompile = New Point
			' data is ByRef, so if Cut changes the string it is given, that change reaches the
			' caller's own variable as well as this method.
			Dim bit As String = Cut(data, "!")
			' Compile writes X before the '*', so the first piece taken from bit belongs to X.
			Decompile.X = sInt(Cut(bit, "*"))
			' This is the same call as the X line, so it yields the Y part only if the Cut above
			' removed the X part and its '*' from bit.
			Decompile.Y = sInt(Cut(bit, "*"))
		End Function
	End Class

	''' <summary>
	''' A bare pair of public string fields with no behaviour or checks. A new instance has both Key
	''' and Value set to Nothing until they are assigned.
	''' </summary>
	Public Class KeyValue
		Public Key As String, Value As String
	End Class
End Namespace
