/*
 * Enumerates three internal operation kinds: AND, OR and ANDNOT.
 */
namespace hOOt
{
	internal enum OPERATION 
	{ 
		AND,
		OR,
		ANDNOT,
	}
}
