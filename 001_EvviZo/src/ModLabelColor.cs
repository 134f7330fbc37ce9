using System.Drawing;

namespace EvviZo
{
	// Colours of the reservation labels, by the label number chosen for a reservation.
	internal static class ModLabelColor
	{
		private static readonly Color[] Colors =
		{
			Color.White, Color.Red, Color.Orange, Color.Gold, Color.LimeGreen,
			Color.DeepSkyBlue, Color.Blue, Color.MediumPurple, Color.HotPink, Color.Gray
		};

		internal static Color GetLabelColor(int index)
		{
			return index >= 0 && index < Colors.Length ? Colors[index] : Colors[0];
		}
	}
}
