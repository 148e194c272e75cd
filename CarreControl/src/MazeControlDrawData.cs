using System;
using System.Drawing;
using System.Xml.Serialization;

namespace CarreControl
{
	/// <summary>
	/// Serializable settings that a square is drawn with, once for the exercise and once for the
	/// solution.
	/// </summary>
	[Serializable]
	public class MazeControlDrawData
	{
		public int CellSize = 30;		/// width and height of a cell, in the units of the graphics
		public int WallWidth = 1;		/// width of the grid's lines
		public bool ShowCible = true;	/// draw the target in the band above the grid
		public bool ShowNumbers = true;	/// draw the numbers given to the pupil
		public bool ShowSolution;		/// draw the numbers the pupil has to find
		public bool ShowWalls;			/// draw the grid

		/// <summary>
		/// XmlSerializer writes neither a Font nor a Color, so they are skipped here and saved
		/// through the XmlFont and XmlColor properties below.
		/// </summary>
		[XmlIgnore] public Font CibleFont = new Font("Arial", 12, FontStyle.Bold);
		[XmlIgnore] public Color CibleColor = Color.Black;
		[XmlIgnore] public Font NumberFont = new Font("Arial", 12, FontStyle.Regular);
		[XmlIgnore] public Color NumberColor = Color.Black;
		[XmlIgnore] public Font SolutionFont = new Font("Arial", 12, FontStyle.Regular);
		[XmlIgnore] public Color SolutionColor = Color.Black;

		public XmlFont CibleFontXml
		{
			get { return ToXml(CibleFont); }
			set { CibleFont = FromXml(value); }
		}
		public XmlColor CibleColorXml
		{
			get { return ToXml(CibleColor); }
			set { CibleColor = FromXml(value); }
		}
		public XmlFont NumberFontXml
		{
			get { return ToXml(NumberFont); }
			set { NumberFont = FromXml(value); }
		}
		public XmlColor NumberColorXml
		{
			get { return ToXml(NumberColor); }
			set { NumberColor = FromXml(value); }
		}
		public XmlFont SolutionFontXml
		{
			get { return ToXml(SolutionFont); }
			set { SolutionFont = FromXml(value); }
		}
		public XmlColor SolutionColorXml
		{
			get { return ToXml(SolutionColor); }
			set { SolutionColor = FromXml(value); }
		}

		private static XmlFont ToXml(Font font)
		{
			return new XmlFont(font.Name, font.Size, font.Style);
		}// end ToXml(Font)

		private static Font FromXml(XmlFont xmlFont)
		{
			return new Font(xmlFont.Family, xmlFont.Size, xmlFont.Style);
		}// end FromXml(XmlFont)

		private static XmlColor ToXml(Color color)
		{
			return new XmlColor(color.A, color.R, color.G, color.B);
		}// end ToXml(Color)

		private static Color FromXml(XmlColor xmlColor)
		{
			return Color.FromArgb(xmlColor.A, xmlColor.R, xmlColor.G, xmlColor.B);
		}// end FromXml(XmlColor)
	};// end class MazeControlDrawData
}//end namespace CarreControl
