namespace Class
{
	// Ut: the name DialogB6Order gives the constants class w.ac.
	internal class Ut : global::w.ac
	{
	}
}
