using System;
using System.Drawing;
using System.Windows.Forms;

namespace CarreControl
{
	/// <summary>
	/// One 3 x 3 magic square: its target ("nombre cible"), its numbers, the cells given to the
	/// pupil, and its drawing.
	/// </summary>
	public class MazeUserControl : UserControl
	{
		private static readonly Random _random = new Random();

		/// The eight lines that add up to the target: rows, columns and both diagonals, as cell
		/// indexes (row * 3 + column).
		private static readonly int[][] _lines =
		{
			new int[] { 0, 1, 2 }, new int[] { 3, 4, 5 }, new int[] { 6, 7, 8 },
			new int[] { 0, 3, 6 }, new int[] { 1, 4, 7 }, new int[] { 2, 5, 8 },
			new int[] { 0, 4, 8 }, new int[] { 2, 4, 6 }
		};

		private MazeControlGenerationData _genData;

		internal int Cible;				/// the target every line adds up to
		internal int[] Numbers;			/// the square's numbers, row by row
		internal bool[] Given;			/// the cells printed on the exercise

		/// Parameterized constructor:
		/// \param MazeControlGenerationData genData	settings the square is generated from
		public MazeUserControl(MazeControlGenerationData genData)
		{
			_genData = genData;
			RecalcSize();

		}// end MazeUserControl(MazeControlGenerationData)

		/// <summary>
		/// Width and height of a cell; RecalcSize must run after a change.
		/// </summary>
		public int CellSize { get; set; } = 30;

		/// <summary>
		/// What Draw shows, and in which fonts and colours.
		/// </summary>
		public MazeControlDrawData DrawData { get; set; }

		/// <summary>
		/// Size of the square with CellSize: the grid, and a band one cell high above it for the
		/// target.
		/// </summary>
		public void RecalcSize()
		{
			Size = new Size(_genData.CarreWidth * CellSize, (_genData.CarreWidth + 1) * CellSize);

		}// end RecalcSize()

		/// <summary>
		/// Makes a new square. The target is a multiple of 3 drawn between NumberMin and NumberMax,
		/// so the centre, target / 3, is whole. The other cells are centre + a, - a, + b, - b,
		/// + (a + b), - (a + b), + (a - b) and - (a - b), which makes every line add up to the
		/// target; a and b are drawn among the pairs that keep the numbers distinct and none below
		/// 0. The cells given to the pupil are then drawn until the others can be worked out.
		/// </summary>
		public void GenerateCarre()
		{
			int iLow = (_genData.NumberMin + 2) / 3;
			Cible = 3 * _random.Next(iLow, Math.Max(iLow, _genData.NumberMax / 3) + 1);
			int c = Cible / 3;

			// One pass over all pairs picks one of them with equal chance (reservoir sampling).
			int a = 0, b = 0, iPairs = 0;
			for (int i = -c; i <= c; i++)
			{
				for (int j = -c; j <= c; j++)
				{
					int iAbs = Math.Abs(i), jAbs = Math.Abs(j);
					if (iAbs == 0 || jAbs == 0 || iAbs == jAbs || iAbs == 2 * jAbs || jAbs == 2 * iAbs || iAbs + jAbs > c)
						continue;
					if (_random.Next(++iPairs) == 0)
					{
						a = i;
						b = j;
					}
				}
			}
			Numbers = new int[] { c - b, c + a + b, c - a,
								  c - a + b, c, c + a - b,
								  c + a, c - a - b, c + b };

			// The given cells are the shortest run of a shuffled order from which the lines fill
			// in all the others.
			int[] order = { 0, 1, 2, 3, 4, 5, 6, 7, 8 };
			for (int i = order.Length - 1; i > 0; i--)
			{
				int j = _random.Next(i + 1);
				int iSwap = order[i];
				order[i] = order[j];
				order[j] = iSwap;
			}
			Given = new bool[9];
			for (int i = 0; i < order.Length && !IsSolvable(Given); i++)
			{
				Given[order[i]] = true;
			}

		}// end GenerateCarre()

		/// <summary>
		/// Whether the pupil can find every cell from the known ones, by completing again and again
		/// a line that lacks only one number.
		/// </summary>
		private static bool IsSolvable(bool[] given)
		{
			bool[] known = (bool[])given.Clone();
			bool boChanged = true;
			while (boChanged)
			{
				boChanged = false;
				foreach (int[] line in _lines)
				{
					int[] unknown = Array.FindAll(line, idx => !known[idx]);
					if (unknown.Length == 1)
					{
						known[unknown[0]] = true;
						boChanged = true;
					}
				}
			}
			return Array.TrueForAll(known, boKnown => boKnown);

		}// end IsSolvable(bool[])

		/// <summary>
		/// Draws the square with its top left corner at (x, y), in the graphics' own units: the
		/// target band, then the grid, cells CellSize apart and numbers centred in their cells.
		/// </summary>
		public void Draw(Graphics grph, int x, int y)
		{
			int iWidth = _genData.CarreWidth;

			if (DrawData.ShowCible)
			{
				using (Brush brush = new SolidBrush(DrawData.CibleColor))
					DrawCentred(grph, Cible.ToString(), DrawData.CibleFont, brush, new Rectangle(x, y, iWidth * CellSize, CellSize));
			}

			using (Brush brushNumber = new SolidBrush(DrawData.NumberColor), brushSolution = new SolidBrush(DrawData.SolutionColor))
			{
				for (int idx = 0; idx < Numbers.Length; idx++)
				{
					Rectangle rect = new Rectangle(x + idx % 3 * CellSize, y + (idx / 3 + 1) * CellSize, CellSize, CellSize);
					if (Given[idx] && DrawData.ShowNumbers)
						DrawCentred(grph, Numbers[idx].ToString(), DrawData.NumberFont, brushNumber, rect);
					else if (!Given[idx] && DrawData.ShowSolution)
						DrawCentred(grph, Numbers[idx].ToString(), DrawData.SolutionFont, brushSolution, rect);
				}
			}

			if (DrawData.ShowWalls)
			{
				using (Pen pen = new Pen(Color.Black, DrawData.WallWidth))
				{
					for (int i = 0; i <= iWidth; i++)
					{
						grph.DrawLine(pen, x + i * CellSize, y + CellSize, x + i * CellSize, y + (iWidth + 1) * CellSize);
						grph.DrawLine(pen, x, y + (i + 1) * CellSize, x + iWidth * CellSize, y + (i + 1) * CellSize);
					}
				}
			}

		}// end Draw(Graphics, int, int)

		/// <summary>
		/// Draws str centred in rect. It is placed at a point rather than laid out in rect, since
		/// Mono's printing draws no text laid out in a rectangle.
		/// </summary>
		private static void DrawCentred(Graphics grph, string str, Font font, Brush brush, Rectangle rect)
		{
			SizeF size = grph.MeasureString(str, font);
			grph.DrawString(str, font, brush, rect.X + (rect.Width - size.Width) / 2, rect.Y + (rect.Height - size.Height) / 2);

		}// end DrawCentred(Graphics, string, Font, Brush, Rectangle)
	};// end class MazeUserControl
}//end namespace CarreControl
