-- Stand-in for the sales database that the game's add-on writes.
GuildSalesAssistantDB =
{
    ["sales"] =
    {
        [1] =
        {
            ["timestamp"] = 1796926800,
            ["item"] = "Dreugh Wax",
            ["quantity"] = 2,
            ["price"] = 24000,
            ["buyer"] = "@Kessa",
            ["seller"] = "@Marel",
            ["guild"] = "Traders",
        },
        [2] =
        {
            ["timestamp"] = 1797066300,
            ["item"] = "Tempering Alloy",
            ["quantity"] = 5,
            ["price"] = 9500,
            ["buyer"] = "@Orvyn",
            ["seller"] = "@Marel",
            ["guild"] = "Traders",
        },
        [3] =
        {
            ["timestamp"] = 1797025200,
            ["item"] = "Rosin",
            ["quantity"] = 1,
            ["price"] = 7000,
            ["buyer"] = "@Kessa",
            ["seller"] = "@Tilda",
            ["guild"] = "Silver Scales",
        },
        [4] =
        {
            ["timestamp"] = 1797254100,
            ["item"] = "Kuta",
            ["quantity"] = 3,
            ["price"] = 13800,
            ["buyer"] = "@Brannoc",
            ["seller"] = "@Marel",
            ["guild"] = "Traders",
        },
        [5] =
        {
            ["timestamp"] = 1797237000,
            ["item"] = "Perfect Roe",
            ["quantity"] = 10,
            ["price"] = 52000,
            ["buyer"] = "@Ysolde",
            ["seller"] = "@Tilda",
            ["guild"] = "Silver Scales",
        },
        [6] =
        {
            ["timestamp"] = 1797418800,
            ["item"] = "Potent Nirncrux",
            ["quantity"] = 1,
            ["price"] = 18500,
            ["buyer"] = "@Orvyn",
            ["seller"] = "@Marel",
            ["guild"] = "Traders",
        },
    },
}
