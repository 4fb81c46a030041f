' Checks that vendor entities survive a DataContractSerializer round trip through a memory stream
' with their values, child addresses and isNew/isChanged flags intact. Also checks that a
' FormulaVendorList whose Wholesaler_ID is never set still serializes and reads back.
Imports System.Runtime.Serialization

Public Class ContractTests

    <Fact>
    Public Sub VendorEntityRoundTripsThroughDataContractSerializer()
        Dim entity As New VendorDatasetEntity()
        ' The child address's Vend_ID points at its parent's ID, so the parent link can be
        ' compared after the copy.
        Dim added As New Vendor() With {.ID = Guid.NewGuid(), .StoreName = "North Market", .FFVendorID = 101, .isNew = True}
        added.VendorAddressList.Add(New VendorAddress() With {.ID = Guid.NewGuid(), .Vend_ID = added.ID, .City = "Salem", .AddressTypeCd = "P", .isNew = True})
        ' The second vendor sets only isChanged, so the asserts can show that neither flag bleeds
        ' into the other vendor.
        Dim changed As New Vendor() With {.ID = Guid.NewGuid(), .StoreName = "South Market", .Chain_ID = Guid.NewGuid(), .isChanged = True}
        entity.VendorList.Add(added)
        entity.VendorList.Add(changed)

        Dim serializer As New DataContractSerializer(GetType(VendorDatasetEntity))
        Dim copy As VendorDatasetEntity
        Using stream As New MemoryStream()
            serializer.WriteObject(stream, entity)
            ' Rewinding is required; otherwise ReadObject would start at the end of what was just
            ' written.
            stream.Position = 0
            copy = CType(serializer.ReadObject(stream), VendorDatasetEntity)
        End Using

        Assert.Equal(2, copy.VendorList.Count)
        Dim first = copy.VendorList(0)
        Assert.Equal(added.ID, first.ID)
        Assert.Equal("North Market", first.StoreName)
        Assert.Equal(101, first.FFVendorID)
        Assert.True(first.isNew)
        Assert.False(first.isChanged)
        ' Assert.Single fails on zero or several addresses and returns the only one.
        Dim address = Assert.Single(first.VendorAddressList)
        Assert.Equal("Salem", address.City)
        Assert.Equal(added.ID, address.Vend_ID)
        Assert.True(address.isNew)
        Dim second = copy.VendorList(1)
        Assert.Equal("South Market", second.StoreName)
        Assert.Equal(changed.Chain_ID, second.Chain_ID)
        Assert.True(second.isChanged)
        Assert.False(second.isNew)
    End Sub

    <Fact>
    Public Sub FormulaVendorListWithNoWholesalerSerializes()
        Dim serializer As New DataContractSerializer(GetType(FormulaVendorList))
        Using stream As New MemoryStream()
            serializer.WriteObject(stream, New FormulaVendorList() With {.StoreName = "North Market"})
            stream.Position = 0
            Dim copy = CType(serializer.ReadObject(stream), FormulaVendorList)
            Assert.Equal("North Market", copy.StoreName)
            ' Wholesaler_ID is never assigned, so the copy must come back holding Guid.Empty.
            Assert.Equal(Guid.Empty, copy.Wholesaler_ID)
        End Using
    End Sub

End Class
