/*
 * Plain field holder whose empty constructor leaves strings null and numbers zero.
 */
namespace App.Settings
{
	internal class ItemDetails {
		internal int Rank, Score;
		internal string Nickname;
		internal int Level;
		internal string Alias, Motto;

		public ItemDetails() {
		}
	}
}
