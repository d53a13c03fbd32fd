using System.IO;
using System;

namespace OptionsFileUtility
{
    public static class EditFile
    {
        /// <summary>
        /// Finds a basevalue for encoding and decoding process.
        /// </summary>
        private static int getBaseValue()
        {
            // Low bits of the clock give a different mask on each write. Readers only need the
            // byte stored in the header.
            int ticks = (int)(DateTime.Now.Ticks >> 23);
            return ticks % 255;
        }

        /// <summary>
        /// Returns an array of chunk sizes for the encoding.
        /// </summary>
        private static int[] getChunkSizes(byte[] input)
        {
            // Section 1 always has 384 bytes. Sections 2 and 3 each have a 4-byte length just
            // before them, at 384 and after section 2's data.
            int[] chPtr = new int[3];
            chPtr[0] = 384;
            chPtr[1] = BitConverter.ToInt32(input, 384);
            // Reads the third length just after the second section. Section 3 therefore begins 4
            // bytes later, at 392 plus the second length.
            chPtr[2] = BitConverter.ToInt32(input, chPtr[0]+chPtr[1]+4);
            return chPtr;
        }

        /// <summary>
        /// Generates  the header used to check the integrity of the document.
        /// </summary>
        private static void generateHeader(byte[] input, byte[] output, int[] chunkSize)
        {
            
            using (System.Security.Cryptography.MD5 md5Hash = System.Security.Cryptography.MD5.Create())
            {
                // The header is 49 bytes: this byte, then three 16-byte MD5 hashes at 1, 17 and
                // 33.
                output[0] = (byte)getBaseValue();
                byte[] hashbytes = md5Hash.ComputeHash(input, 0, chunkSize[0]);
                Buffer.BlockCopy(hashbytes, 0, output, 1, hashbytes.Length);
                hashbytes = md5Hash.ComputeHash(input, 388, chunkSize[1]);
                Buffer.BlockCopy(hashbytes, 0, output, 17, hashbytes.Length);
                hashbytes = md5Hash.ComputeHash(input, chunkSize[0] + chunkSize[1] + 8, chunkSize[2]);
                Buffer.BlockCopy(hashbytes, 0, output, 33, hashbytes.Length);
            }
        }

        /// <summary>
        /// Decodes an encrypted file.
        /// </summary>
        public static byte[] decryptFile(byte[] input)
        {
            byte[] unencrypted = new byte[input.Length - 49];
            Buffer.BlockCopy(input, 49, unencrypted, 0, unencrypted.Length);
            // Lengths are read before unmasking, because the 4-byte length fields are never
            // masked.
            int[] chunkSizes = getChunkSizes(unencrypted);
            int ostemp=0;
            int j = 0;
            for (int i = 0; i < 3; i++)
            {
                // Each section restarts the sequence from the header byte.
                int basex = input[0];
                for (int soffset = 0; soffset < chunkSizes[i]; soffset++)
                {
                    // Next value is (prev*21+7) mod 32768, and its mask byte is that mod 255,
                    // giving 0 to 254. With base 10, the values are 217 then 4564, which give mask
                    // bytes 217 and 229.
                    ostemp = basex * 21 + 7;
                    ostemp = ostemp % 32768;
                    basex = ostemp;
                    ostemp = ostemp % 255;
                    unencrypted[j] = (byte)(((byte)ostemp) ^ unencrypted[j]);
                    j++;
                }
                // Skips the unmasked length field that follows the section.
                j+=4;
            }
            return unencrypted;
        }

        /// <summary>
        /// Encrypts an unencrypted file.
        /// </summary>
        public static byte[] encryptFile(byte[] input)
        {
            byte[] encrypted = new byte[input.Length + 49];
            int[] chunkSizes = getChunkSizes(input);
            generateHeader(input,encrypted,chunkSizes);
            Buffer.BlockCopy(input, 0, encrypted, 49, input.Length);
            int ostemp = 0;
            // Masking starts after the 49-byte header.
            int j = 49;
            for (int i = 0; i < 3; i++)
            {
                int basex = encrypted[0];
                for (int soffset = 0; soffset < chunkSizes[i]; soffset++)
                {
                    ostemp = basex * 21 + 7;
                    ostemp = ostemp % 32768;
                    basex = ostemp;
                    ostemp = ostemp % 255;
                    encrypted[j] = ((byte)(((byte)ostemp) ^ encrypted[j]));
                    j++;
                }
                j += 4;
            }
            return encrypted;
        }

    }
}
