using System;
using PES2010Lib;
using Xunit;

public class RecordTests
{
    static Player10 Player() { return new Player10 { playerData = new byte[220] }; }

    [Fact]
    public void BitFieldsWriteOnlyTheirOwnBits()
    {
        var p = Player();
        p.playerData[0x87] = 0xFF;
        p.LongPassSpeed = 5;                     // bits 0-6 of 0x87, Centre keeps bit 7
        Assert.Equal(0x85, p.playerData[0x87]);
        p.Centre = false;
        Assert.Equal(5, p.LongPassSpeed);
        p.Neck_Lenght = -7;                      // low and high nibble of 0xCF
        p.Chest_Measurement = 7;
        Assert.Equal(0x79, p.playerData[0xCF]);
        Assert.Equal(-7, p.Neck_Lenght);
        p.playerData[0xAE] = 0x7F; p.playerData[0xAF] = 0xE0;
        p.Hair_Color1_R = 63;                    // bit 7 of 0xAE and bits 0-4 of 0xAF
        Assert.Equal(0xFF, p.playerData[0xAE]);
        Assert.Equal(0xFF, p.playerData[0xAF]);
        var k = new Kits10 { KitsData = new byte[388] };
        k.PlAwayFrontNumLoc = 3;                 // bits 6-7 of 196 + 3
        k.PlAwayFlag = true;
        Assert.Equal(0xC1, k.KitsData[199]);
    }

    [Fact]
    public void ValuesOutsideAFieldThrow()
    {
        var p = Player();
        Assert.Throws<OverflowException>(() => p.Age = 64);
        Assert.Throws<OverflowException>(() => p.Neck_Lenght = 8);
        Assert.Throws<OverflowException>(() => p.ConditionFitness = 0);
        Assert.Throws<OverflowException>(() => new Numbers10 { NumberData = new byte[32] }.NPl3 = 256);
        Assert.Equal(new byte[220], p.playerData);
    }

    [Fact]
    public void MultiByteFieldsRoundTripAtTheirOffsets()
    {
        var p = Player();
        p.PlayedID = 0x00010005;
        Assert.Equal(new byte[] { 5, 0, 1, 0 }, new ArraySegment<byte>(p.playerData, 0, 4));
        Assert.Equal(5, p.FirstID);
        Assert.Equal(1, p.FakeID);
        var r = new Rosters10 { RosterData = new byte[128] };
        r.Pl32 = 0xA1B2C3D4;
        Assert.Equal(0xD4, r.RosterData[124]);
        Assert.Equal(0xA1B2C3D4, r.Pl32);
        var t = new Team10 { teamData = new byte[1140] };
        t.Color1 = 0x7C1F;
        Assert.Equal(0x1F, t.teamData[1128]);
        Assert.Equal(0x7C1F, t.Color1);
        Assert.Throws<OverflowException>(() => t.IDTeam = 70000);
    }

    [Fact]
    public void TextFieldsAreCutAndPadded()
    {
        var p = Player();
        p.PlayerName = new string('a', 45) + "é";  // 47 bytes in UTF-8: the é does not fit
        Assert.Equal(new string('a', 45), p.PlayerName);
        Assert.Equal(0, p.playerData[0x2E + 45]);
        p.PlayerName = "Bo";
        Assert.Equal("Bo", p.PlayerName);
        Assert.Equal(0, p.playerData[0x2E + 2]);
        p.ShirtName = " BO ";
        Assert.Equal("BO", p.ShirtName);
        var t = new Team10 { teamData = new byte[1140] };
        t.TeamName_German = "Deutschland";
        t.TeamAbrev = "GERM";
        Assert.Equal("GER", t.TeamAbrev);
        Assert.Equal("Deutschland", t.TeamName_German);
    }

    [Fact]
    public void CodedFieldsMapTheirTexts()
    {
        var p = Player();
        p.Injury = "A";
        p.Registered = "SWP";
        p.Registered = "LWF";                    // not a 2010 position: kept as it was
        Assert.Equal("A", p.Injury);
        Assert.Equal("SWP", p.Registered);
        p.FaceMode = "Special";
        Assert.Equal("Special", p.FaceMode);
        p.FaceMode = "Build";
        Assert.Equal("Build", p.FaceMode);
        p.Beard_Type = 3;
        p.Beard_Darkness = 4;
        Assert.Equal(3, p.Beard_Type);
        Assert.Equal(4, p.Beard_Darkness);
        var f = new Formation10_OF { formationData = new byte[0x768] };
        f.formationData[0x5B] = 10;
        f.formationData[0x5C] = 4;
        Assert.Equal(50, f.Player_Support);
        Assert.Equal(80, f.Support_Range);
        f.Support_Range = 25;
        Assert.Equal(15, f.formationData[0x5C]);
    }
}
