-- Stand-in for the add-on's settings file, which the game writes; Options backs it up.
GuildSalesAssistant =
{
    ["Default"] =
    {
        ["@Marel"] =
        {
            ["$AccountWide"] =
            {
                ["version"] = 1,
            },
        },
    },
}
