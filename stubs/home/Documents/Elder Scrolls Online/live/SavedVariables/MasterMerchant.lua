-- Stand-in for the saved variables of the add-on that Form6 asks for; the game writes this file.
MM00DataSavedVariables =
{
}
