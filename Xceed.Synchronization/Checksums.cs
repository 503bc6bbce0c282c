using System;

namespace Xceed.Synchronization
{
  class Checksums
  {
    /// <summary>
    /// Continues an Adler-32 value over count bytes from startindex; pass 1 to start a new
    /// checksum. Example: adler 1 over the single byte 97 gives s1 98 and s2 98, so the result is
    /// 0x00620062. A null buffer returns 1 whatever adler was, and count 0 returns adler unchanged.
    /// startindex is a local copy, so the caller's index does not advance.
    /// </summary>
    public static UInt32 CalculateAdler32Checksum( UInt32 adler, byte[] buf, int startindex, int count )
    {
      // s1 is the lower 16 bits of adler
      // s2 is the upper 16 bits of adler
      UInt32 s1 = ( adler & 0xffff );
      UInt32 s2 = ( adler >> 16 ) & 0xffff;

      // buf is the data.  If no data, return 1
      if( buf == null )
        return 1;

      // Perform the update of ALL of the data
      UInt32 remainingBytesToUpdate = (uint)count;
      while( remainingBytesToUpdate > 0 )
      {
        // Chunks of at most NMAX bytes keep s2 below 2^32 until the modulo at the end of each
        // chunk.
        UInt32 bytesToUpdate = ( remainingBytesToUpdate < ADLER32_NMAX ) ? remainingBytesToUpdate : ADLER32_NMAX;
        remainingBytesToUpdate -= bytesToUpdate;
        // Unrolled by 16; the loop below handles the remaining 0 to 15 bytes.
        for( ; bytesToUpdate >= 16; bytesToUpdate -= 16 )
        {
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
          s1 += buf[ startindex++ ];
          s2 += s1;
        }

        if( bytesToUpdate != 0 )
        {

          do
          {
            s1 += buf[ startindex++ ];
            s2 += s1;
          } while( --bytesToUpdate != 0 );
        }

        s1 %= ADLER32_BASE;
        s2 %= ADLER32_BASE;
      }

      // Return the new Adler32 checksum value
      return ( ( s2 << 16 ) | s1 );
    }

    private static int RollingChecksum( byte[] data, int length )
    {
      return 0;
    }

    // The largest prime smaller than 65536
    private const UInt32 ADLER32_BASE = 65521;

    // NMAX is the largest n such that 255n(n+1)/2 + (n+1)(ADLER32_BASE-1) <= 2^32-1
    private const UInt32 ADLER32_NMAX = 5552;
  }
}
