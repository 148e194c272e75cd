using System;
using System.Drawing;
using System.Windows.Forms;
using System.Xml.Serialization;

namespace CarreControl
{
	/// <summary>
	/// Serializable description of a font.
	/// </summary>
	[Serializable]
	public struct XmlFont
	{
		/// <summary>
		/// These are public fields rather than properties, so XmlSerializer writes them without
		/// needing setters. Family may be null. The struct's default has Size 0, which a Font
		/// constructor rejects.
		/// </summary>
		public string Family;		/// font family of the font
		public float Size;		/// size of the font
		public FontStyle Style;		/// style of the font

		/// Parameterized constructor:
		/// \param string Family	font family
		/// \param float Size		font size
		/// \param FontStyle Style	font style
		public XmlFont(string strFamily, float fSize, FontStyle fontStyle)
		{
			Family    = strFamily;
			Size	  = fSize;
			Style	  = fontStyle;

		}// end XmlFont(string, float, FontStyle)
	};// end struct XmlFont

	/// <summary>
	/// Serializable description of a color.
	/// </summary>
	[Serializable]
	public struct XmlColor
	{
		/// <summary>
		/// Each channel is meant to hold 0 to 255, but nothing here checks it. Values outside that
		/// range only fail when turned into a Color, for example by Color.FromArgb.
		/// </summary>
		public int A,R,G,B;		// values of the alpha, red, green, blue values of an RGB expression
		
		/// Parameterized constructor
		public XmlColor(int iA, int iR, int iG, int iB)
		{
			A = iA;
			R = iR;
			G = iG;
			B = iB;

		}// end XmlColor
	};//end struct XmlColor
}//end namespace CarreControl
