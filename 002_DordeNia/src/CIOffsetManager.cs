using System;
using CalteVik;
using SELTERIX.Util;
using SELTERIX.Util.BackupRestorePointer;
using System.Collections.Generic;

using System.Windows;
using System.Windows.Documents;



namespace DordeNia
{
/// <summary>
///  C++/CLI Wrapper interface
/// </summary>
public class CIOffsetManager:  CWrapperHelper, IOffsetManager
{

/// <summary>
/// Raw native pointer to the offset manager. Zero means unbound. The wrapper does not free it.
/// </summary>
public unsafe global::CalteVik.IOffsetManager* Reference;

/// <summary>
///  Wrapper Implementation
/// </summary>
public unsafe CIOffsetManager()
{
bool dispose = false;
// Dispose(true) is reached only if the try block throws before the flag is set.
try
{
Reference = (global::CalteVik.IOffsetManager*) 0;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

public unsafe CIOffsetManager(IntPtr Arg)
{
bool dispose = false;
try
{
Reference = (global::CalteVik.IOffsetManager*) Arg.ToPointer();
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

public unsafe CIOffsetManager(global::CalteVik.IOffsetManager* Arg)
{
bool dispose = false;
try
{
Reference = Arg;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Overwrites the bound pointer. The previous native object is not released.
/// </summary>
public unsafe void SetIFReference(global::CalteVik.IOffsetManager* Arg)
{
Reference = Arg;
}

/// <summary>
/// IOffsetManager parent for _CalteVik__IOffsetManager
/// </summary>

 private List<String> BaseObject0_Signature()
{
	List<String> ____sig_0 = new List<String>();
	return ____sig_0;
}

/// <summary>
///  SetDeltaOffsets
/// </summary>

 private List<String> SetDeltaOffsets1_Signature()
{
	// Two CQuantity parameters. Getter and setter list the same types, which points to output
	// parameters on the get side.
	List<String> ____sig_1 = new List<String>(); 
		____sig_1.Add("CalteVik::CQuantity"); 
		____sig_1.Add("CalteVik::CQuantity"); 

	return ____sig_1;
}

/// <summary>
///  GetDeltaOffsets
/// </summary>

 private List<String> GetDeltaOffsets2_Signature()
{
	List<String> ____sig_2 = new List<String>(); 
		____sig_2.Add("CalteVik::CQuantity"); 
		____sig_2.Add("CalteVik::CQuantity"); 

	return ____sig_2;
}

/// <summary>
///  SetBoxArrangeOrder
/// </summary>

 private List<String> SetBoxArrangeOrder3_Signature()
{
	List<String> ____sig_3 = new List<String>(); 
		____sig_3.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 

	return ____sig_3;
}

/// <summary>
///  GetBoxArrangeOrder
/// </summary>

 private List<String> GetBoxArrangeOrder4_Signature()
{
	List<String> ____sig_4 = new List<String>();
	return ____sig_4;
}

/// <summary>
///  SetBoxArrangeAddOffset
/// </summary>

 private List<String> SetBoxArrangeAddOffset5_Signature()
{
	List<String> ____sig_5 = new List<String>(); 
		____sig_5.Add("CalteVik::CQuantity"); 

	return ____sig_5;
}

/// <summary>
///  GetBoxArrangeAddOffset
/// </summary>

 private List<String> GetBoxArrangeAddOffset6_Signature()
{
	List<String> ____sig_6 = new List<String>();
	return ____sig_6;
}

/// <summary>
///  SetBoxArrangeWrapMode
/// </summary>

 private List<String> SetBoxArrangeWrapMode7_Signature()
{
	List<String> ____sig_7 = new List<String>(); 
		____sig_7.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_7;
}

/// <summary>
///  GetBoxArrangeWrapMode
/// </summary>

 private List<String> GetBoxArrangeWrapMode8_Signature()
{
	List<String> ____sig_8 = new List<String>();
	return ____sig_8;
}

/// <summary>
///  SetBoxArrangeProperties
/// </summary>

 private List<String> SetBoxArrangeProperties9_Signature()
{
	// Combined setter with the parameter order int, order enum, CQuantity, wrap mode. The getter
	// below keeps the same order.
	List<String> ____sig_9 = new List<String>(); 
		____sig_9.Add("int"); 
		____sig_9.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 
		____sig_9.Add("CalteVik::CQuantity"); 
		____sig_9.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_9;
}

/// <summary>
///  GetBoxArrangeProperties
/// </summary>

 private List<String> GetBoxArrangeProperties10_Signature()
{
	List<String> ____sig_10 = new List<String>(); 
		____sig_10.Add("int"); 
		____sig_10.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 
		____sig_10.Add("CalteVik::CQuantity"); 
		____sig_10.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_10;
}

/// <summary>
///  GetBoxArrangeSpecialGroupIds
/// </summary>

 private List<String> GetBoxArrangeSpecialGroupIds11_Signature()
{
	// Group ids travel as a std::vector of int, both when reading and when removing them.
	List<String> ____sig_11 = new List<String>(); 
		____sig_11.Add("std::vector<int,std::allocator<int> >"); 

	return ____sig_11;
}

/// <summary>
///  RemoveBoxArrangeSpecialGroupIds
/// </summary>

 private List<String> RemoveBoxArrangeSpecialGroupIds12_Signature()
{
	List<String> ____sig_12 = new List<String>(); 
		____sig_12.Add("std::vector<int,std::allocator<int> >"); 

	return ____sig_12;
}

};

}//namespace
