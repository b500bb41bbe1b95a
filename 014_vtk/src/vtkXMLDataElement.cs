using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace vtk {
/** Represents an element in an XML document.

*/
public unsafe class vtkXMLDataElement : vtkObject {
	/// <summary>
	/// Returns the native class name. Marshal.PtrToStringAnsi copies the native ANSI text into a
	/// new managed string, so the result stays valid after the native object changes.
	/// </summary>
	public string GetClassName() {
		IntPtr tmp = new IntPtr(Module1.px((global::vtkObjectBase*)Module1.lv(this.m_instance)));
		return Marshal.PtrToStringAnsi(tmp);
	}
	/// <summary>
	/// Wraps whatever pointer the native call returns with bConst false. The wrapper is built even
	/// when that pointer is zero.
	/// </summary>
	public vtkXMLDataElement NewInstance() {
		IntPtr tmp = new IntPtr(Module1.aiz(Module1.lv(this.m_instance)));
		return new vtkXMLDataElement(tmp, false);
	}
	/// <summary>
	/// Never returns null from managed code. When the native cast fails the result is a wrapper
	/// around a zero pointer, so callers check the native pointer, not the reference.
	/// </summary>
	public static vtkXMLDataElement SafeDownCast(vtkObject o) {
		IntPtr tmp = new IntPtr(Module1.aiy((global::vtkObjectBase*)Module1.hz(o.GetNativePointer())));
		return new vtkXMLDataElement(tmp, false);
	}
	/// <summary>
	/// The name is copied to unmanaged ANSI memory and freed right after the native call. The
	/// returned value is copied before return, so freeing the name first does not affect it.
	/// </summary>
	public string GetAttribute(string name) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		IntPtr tmp = new IntPtr(Module1.ajb(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer()));
		Marshal.FreeHGlobal(name_S1);
		return Marshal.PtrToStringAnsi(tmp);
	}
	/** Add an attribute to this XML element.

	*/
	public void SetAttribute(string name, string value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		var value_B1 = Marshal.StringToHGlobalAnsi(value);
		IntPtr name_S1 = name_B1;
		IntPtr value_S1 = value_B1;
		Module1.ajc(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), (sbyte*)value_B1.ToPointer());
		Marshal.FreeHGlobal(name_S1);
		Marshal.FreeHGlobal(value_S1);
	}
	/// <summary>
	/// The numeric value is passed straight through and only the name is marshaled. The same
	/// pattern holds for the float, double and unsigned setters below.
	/// </summary>
	public void SetIntAttribute(string name, int value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		Module1.aje(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), value);
		Marshal.FreeHGlobal(name_S1);
	}
	public void SetFloatAttribute(string name, float value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		Module1.ajf(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), value);
		Marshal.FreeHGlobal(name_S1);
	}
	public void SetDoubleAttribute(string name, double value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		Module1.ajg(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), value);
		Marshal.FreeHGlobal(name_S1);
	}
	/// <summary>
	/// The parameter is a 32-bit uint, so values above 4294967295 cannot be passed through this
	/// overload.
	/// </summary>
	public void SetUnsignedLongAttribute(string name, uint value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		Module1.ajh(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), value);
		Marshal.FreeHGlobal(name_S1);
	}
	/** Retrieve an attribute name/value by index.

	*/
	public string GetAttributeName(int idx) {
		IntPtr tmp = new IntPtr(Module1.ajl(Module1.lv(this.m_instance), idx));
		return Marshal.PtrToStringAnsi(tmp);
	}
	public string GetAttributeValue(int idx) {
		IntPtr tmp = new IntPtr(Module1.ajm(Module1.lv(this.m_instance), idx));
		return Marshal.PtrToStringAnsi(tmp);
	}
	/** Get the elements parent element in the XML heirarchy. If there is
	* no parent the return value is NULL.

	*/
	public vtkXMLDataElement GetParent() {
		IntPtr tmp = new IntPtr(Module1.ajn(Module1.lv(this.m_instance)));
		return new vtkXMLDataElement(tmp, false);
	}
	/// <summary>
	/// Passing null throws NullReferenceException in managed code before any native call is made.
	/// </summary>
	public void SetParent(vtkXMLDataElement parent) {
		Module1.ajo(Module1.lv(this.m_instance), Module1.lv(parent.GetNativePointer()));
	}
	/** Get the number of nested elements in this element in the XML heirarchy.

	*/
	public int GetNumberOfNestedElements() {
		return Module1.ajp(Module1.lv(this.m_instance));
	}
	/** Get the nested element at specified index.

	*/
	public vtkXMLDataElement GetNestedElement(int index) {
		IntPtr tmp = new IntPtr(Module1.ajq(Module1.lv(this.m_instance), index));
		return new vtkXMLDataElement(tmp, false);
	}
	/** Add a data element as a nested element inside this one.

	*/
	public void AddNestedElement(vtkXMLDataElement element) {
		Module1.ajr(Module1.lv(this.m_instance), Module1.lv(element.GetNativePointer()));
	}
	/** Search this element's nested elements for one with the specified id
	* attribute value.  The search is depth-first.  Returns NULL if no
	* element in this sub-tree has the given id.

	*/
	public vtkXMLDataElement FindNestedElement(string id) {
		var id_B1 = Marshal.StringToHGlobalAnsi(id);
		IntPtr id_S1 = id_B1;
		IntPtr tmp = new IntPtr(Module1.ajs(Module1.lv(this.m_instance), (sbyte*)id_B1.ToPointer()));
		Marshal.FreeHGlobal(id_S1);
		return new vtkXMLDataElement(tmp, false);
	}
	/** Search this element's nested elements for one with the specified
	* tag name.  The search is depth-first.  Returns NULL if no element in
	* this sub-tree has the given name.

	*/
	public vtkXMLDataElement FindNestedElementWithName(string name) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		IntPtr name_S1 = name_B1;
		IntPtr tmp = new IntPtr(Module1.ajt(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer()));
		Marshal.FreeHGlobal(name_S1);
		return new vtkXMLDataElement(tmp, false);
	}
	/** Search this element's nested elements for one with the specified
	* tag name and id attribute value.  The search is depth-first.
	* Returns NULL if no element in this sub-tree has the given name and id.

	*/
	public vtkXMLDataElement FindNestedElementWithNameAndId(string name, string id) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		var id_B1 = Marshal.StringToHGlobalAnsi(id);
		IntPtr name_S1 = name_B1;
		IntPtr id_S1 = id_B1;
		IntPtr tmp = new IntPtr(Module1.aju(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), (sbyte*)id_B1.ToPointer()));
		Marshal.FreeHGlobal(name_S1);
		Marshal.FreeHGlobal(id_S1);
		return new vtkXMLDataElement(tmp, false);
	}
	/** Search this element's nested elements for one with the specified
	* tag name and attribute value.  The search is depth-first.
	* Returns NULL if no element in this sub-tree has the given
	* name and attribute.

	*/
	public vtkXMLDataElement FindNestedElementWithNameAndAttribute(string name, string att_name, string att_value) {
		var name_B1 = Marshal.StringToHGlobalAnsi(name);
		var att_name_B1 = Marshal.StringToHGlobalAnsi(att_name);
		var att_value_B1 = Marshal.StringToHGlobalAnsi(att_value);
		IntPtr name_S1 = name_B1;
		IntPtr att_name_S1 = att_name_B1;
		IntPtr att_value_S1 = att_value_B1;
		IntPtr tmp = new IntPtr(Module1.ajv(Module1.lv(this.m_instance), (sbyte*)name_B1.ToPointer(), (sbyte*)att_name_B1.ToPointer(), (sbyte*)att_value_B1.ToPointer()));
		Marshal.FreeHGlobal(name_S1);
		Marshal.FreeHGlobal(att_name_S1);
		Marshal.FreeHGlobal(att_value_S1);
		return new vtkXMLDataElement(tmp, false);
	}
	/** Search this element and its nested elements for one with the
	* specified id attribute value.  Returns NULL if no element in this
	* sub-tree has the given id.

	*/
	public vtkXMLDataElement LookupElement(string id) {
		var id_B1 = Marshal.StringToHGlobalAnsi(id);
		IntPtr id_S1 = id_B1;
		IntPtr tmp = new IntPtr(Module1.ajw(Module1.lv(this.m_instance), (sbyte*)id_B1.ToPointer()));
		Marshal.FreeHGlobal(id_S1);
		return new vtkXMLDataElement(tmp, false);
	}
	/// <summary>
	/// Sets cleanupOnFailure only after SetNativePointer succeeds. If either the native create or
	/// the set throws, the finally block disposes the half-built object, and a successful
	/// construction skips that cleanup.
	/// </summary>
	public vtkXMLDataElement() : base(false) {
		bool cleanupOnFailure = false;
		try {
		IntPtr tmp = new IntPtr(Module1.aja());
		this.SetNativePointer(tmp);
		cleanupOnFailure = true;
		} finally {
			if (!cleanupOnFailure) {
				base.Dispose(true);
			}
		}
	}
	public vtkXMLDataElement(bool donothing) : base(donothing){}
	public vtkXMLDataElement(IntPtr native, bool bConst) : base(native, bConst){}
	/// <summary>
	/// Forwards the disposing flag unchanged to the base class.
	/// </summary>
	protected override void Dispose(bool A_1) {
		if (A_1) {
			base.Dispose(true);
		} else {
			base.Dispose(false);
		}
	}
};
} // end namespace vtk
