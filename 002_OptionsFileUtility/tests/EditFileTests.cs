using System;
using System.Linq;
using System.Security.Cryptography;
using OptionsFileUtility;
using Xunit;

public class EditFileTests
{
    // A plain option file as EditFile describes it: section 1 (384 bytes), the length of section 2
    // and section 2 (72770 bytes in a 2014 file), the length of section 3 and section 3, then
    // trailing bytes.
    static byte[] PlainFile(int l3, int trailing, int l2 = 72770)
    {
        var p = new byte[392 + l2 + l3 + trailing];
        new Random(7).NextBytes(p);
        BitConverter.GetBytes(l2).CopyTo(p, 384);
        BitConverter.GetBytes(l3).CopyTo(p, 388 + l2);
        return p;
    }

    static byte[] Md5(byte[] data, int offset, int count)
    {
        using (var md5 = MD5.Create()) return md5.ComputeHash(data, offset, count);
    }

    [Fact]
    public void EncryptThenDecryptGivesThePlainFileBackWithTheHeaderHashes()
    {
        var plain = PlainFile(1000, 10);
        var enc = EditFile.encryptFile(plain);

        Assert.Equal(plain.Length + 49, enc.Length);
        Assert.Equal(Md5(plain, 0, 384), enc.Skip(1).Take(16));
        Assert.Equal(Md5(plain, 388, 72770), enc.Skip(17).Take(16));
        Assert.Equal(Md5(plain, 73162, 1000), enc.Skip(33).Take(16));
        // The sections are masked, the length fields and the trailing bytes are not.
        Assert.NotEqual(plain.Take(384), enc.Skip(49).Take(384));
        Assert.Equal(plain.Skip(384).Take(4), enc.Skip(49 + 384).Take(4));
        Assert.Equal(plain.Skip(plain.Length - 10), enc.Skip(enc.Length - 10));

        Assert.Equal(plain, EditFile.decryptFile(enc));
    }

    [Fact]
    public void TheThirdHashCoversSectionThreeWhateverTheSecondLength()
    {
        var plain = PlainFile(1000, 10, 5000);
        Assert.Equal(Md5(plain, 5392, 1000), EditFile.encryptFile(plain).Skip(33).Take(16));
    }
}
