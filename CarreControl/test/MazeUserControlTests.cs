/*
 * Checks three promises of MazeUserControl: generated squares are magic, with distinct
 * non-negative numbers and a target in range; the given cells and the target fix every other cell;
 * and Draw paints only what its flags ask, in their colours. Generate builds each square from a
 * fresh MazeControlGenerationData, so the width stays at its default of 3. The solvability test
 * writes the line sums and given cells as linear equations and measures their rank with Rank. The
 * drawing test renders into a bitmap and samples pixel colours.
 */
using System;
using System.Drawing;
using System.Linq;
using Xunit;

namespace CarreControl
{
	public class MazeUserControlTests
	{
		private static readonly int[][] Lines =
		{
			new[] { 0, 1, 2 }, new[] { 3, 4, 5 }, new[] { 6, 7, 8 },
			new[] { 0, 3, 6 }, new[] { 1, 4, 7 }, new[] { 2, 5, 8 },
			new[] { 0, 4, 8 }, new[] { 2, 4, 6 }
		};

		private static MazeUserControl Generate(int iMin, int iMax)
		{
			var square = new MazeUserControl(new MazeControlGenerationData { NumberMin = iMin, NumberMax = iMax });
			square.GenerateCarre();
			return square;
		}

		[Fact]
		public void GeneratedSquareIsMagicWithDistinctNumbersAndATargetInRange()
		{
			// The smallest target the form allows leaves only the numbers 0 to 8.
			Assert.Equal(Enumerable.Range(0, 9), Generate(12, 12).Numbers.OrderBy(n => n));

			// Generate(13, 200) gives iLow = 15 / 3 = 5 and 200 / 3 = 66, so targets run from 15
			// to 198.
			for (int i = 0; i < 200; i++)
			{
				var square = Generate(13, 200);
				Assert.InRange(square.Cible, 15, 198);
				Assert.Equal(0, square.Cible % 3);
				Assert.All(Lines, line => Assert.Equal(square.Cible, line.Sum(idx => square.Numbers[idx])));
				Assert.Equal(9, square.Numbers.Distinct().Count());
				Assert.All(square.Numbers, n => Assert.True(n >= 0));
			}
		}

		[Fact]
		public void GivenCellsAndTargetFixTheOtherCells()
		{
			for (int i = 0; i < 200; i++)
			{
				var square = Generate(12, 300);
				// At least one cell must be left for the pupil to find.
				Assert.Contains(false, square.Given);
				// The eight line sums and the given cells, as equations in the nine cells, have
				// a single solution when their rank is 9.
				var rows = Lines.Select(line => Enumerable.Range(0, 9).Select(idx => line.Contains(idx) ? 1.0 : 0.0).ToArray())
					.Concat(Enumerable.Range(0, 9).Where(idx => square.Given[idx]).Select(idx => Enumerable.Range(0, 9).Select(j => j == idx ? 1.0 : 0.0).ToArray()))
					.ToArray();
				Assert.Equal(9, Rank(rows));
			}
		}

		/// <summary>
		/// Gauss-Jordan elimination: each column with a nonzero entry at or below the current row
		/// gets a pivot, which is cleared from every other row. Rows are swapped and changed in
		/// place, so the caller's array is spoiled.
		/// </summary>
		private static int Rank(double[][] rows)
		{
			int iRank = 0;
			for (int col = 0; col < 9 && iRank < rows.Length; col++)
			{
				// Entries within 1e-9 of zero count as zero, which absorbs rounding left by the
				// subtractions.
				int pivot = Array.FindIndex(rows, iRank, r => Math.Abs(r[col]) > 1e-9);
				if (pivot < 0)
					continue;
				var swap = rows[pivot]; rows[pivot] = rows[iRank]; rows[iRank] = swap;
				for (int r = 0; r < rows.Length; r++)
				{
					if (r == iRank)
						continue;
					double f = rows[r][col] / rows[iRank][col];
					for (int c = 0; c < 9; c++)
						rows[r][c] -= f * rows[iRank][c];
				}
				iRank++;
			}
			return iRank;
		}

		[Theory]
		[InlineData(false, false, false, false)]
		[InlineData(true, false, false, false)]
		[InlineData(false, true, false, false)]
		[InlineData(false, false, true, false)]
		[InlineData(false, false, false, true)]
		public void DrawShowsWhatItsFlagsAskInTheirColours(bool boCible, bool boNumbers, bool boSolution, bool boWalls)
		{
			var square = Generate(15, 18);
			square.CellSize = 40;
			square.RecalcSize();
			// Three cells of 40 across, and four down counting the target band.
			Assert.Equal(new Size(120, 160), square.Size);
			square.DrawData = new MazeControlDrawData
			{
				ShowCible = boCible, ShowNumbers = boNumbers, ShowSolution = boSolution, ShowWalls = boWalls, WallWidth = 3,
				CibleColor = Color.Red, NumberColor = Color.Lime, SolutionColor = Color.Blue
			};
			var bmp = new Bitmap(square.Width, square.Height);
			using (var grph = Graphics.FromImage(bmp))
			{
				grph.Clear(Color.White);
				square.Draw(grph, 0, 0);
			}

			// Inside a cell, away from the grid; the band above the grid is row 0.
			Func<int, int, Func<Color, bool>, bool> inkIn = (col, row, isInk) =>
			{
				// The 5-pixel margin keeps the 3-wide grid lines out of the sampled area.
				for (int x = col * 40 + 5; x < col * 40 + 35; x++)
					for (int y = row * 40 + 5; y < row * 40 + 35; y++)
						if (isInk(bmp.GetPixel(x, y)))
							return true;
				return false;
			};
			Func<int, Func<Color, bool>, bool> cellHas = (idx, isInk) => inkIn(idx % 3, idx / 3 + 1, isInk);
			// The loose thresholds also accept the anti-aliased edges of the red, lime and blue
			// text.
			Func<Color, bool> red = c => c.R > 150 && c.G < 100 && c.B < 100;
			Func<Color, bool> green = c => c.G > 150 && c.R < 100 && c.B < 100;
			Func<Color, bool> blue = c => c.B > 150 && c.R < 100 && c.G < 100;
			Assert.Equal(boCible, Enumerable.Range(0, 3).Any(col => inkIn(col, 0, red)));
			// All over an empty set is true, so these two checks rely on at least one cell being
			// given and at least one not.
			Assert.Equal(boNumbers, Enumerable.Range(0, 9).Where(idx => square.Given[idx]).All(idx => cellHas(idx, green)));
			Assert.Equal(boSolution, Enumerable.Range(0, 9).Where(idx => !square.Given[idx]).All(idx => cellHas(idx, blue)));
			// Whatever the flags, no cell shows the other kind's colour.
			Assert.DoesNotContain(Enumerable.Range(0, 9), idx => cellHas(idx, square.Given[idx] ? blue : green));
			// The grid: a line between the first two columns, and the top of the grid.
			Assert.Equal(boWalls, bmp.GetPixel(40, 100).GetBrightness() < 0.2 && bmp.GetPixel(60, 40).GetBrightness() < 0.2);
		}
	}
}
