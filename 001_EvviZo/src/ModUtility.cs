// ModUtility: the name the database upgrade steps of the main window give the constants class w.ac.
internal class ModUtility : w.ac
{
}
