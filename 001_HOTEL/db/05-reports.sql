-- Rows the report forms read (ReportTests): February 2024, with one row a year earlier.

-- FormReportAll2: the picked period, the rest of its month, and the same month a year before.
INSERT INTO [TransactionHotel] ([TransactionHotelDate],[TransactionHotelPrice],[TransactionHotelPriceActual]) VALUES
    ('2024-02-10',1000,1100),('2024-02-20',500,550),('2023-02-05',300,330);

-- ReportCleanRoom: the rooms marked available.
INSERT INTO [Entrance_Exit] ([Room_ID],[Room_Type],[Available]) VALUES (N'101',N'STD',1),(N'102',N'STD',0),(N'201',N'DLX',1);

-- FrmReportPower: one key returned after 2½ hours (a warning), one still out.
INSERT INTO [pow_details] ([room_code],[dt_tb_time],[dt_tb_time_rtr],[dt_tb_itm],[dt_tb_budget],[dt_tb_detailq],[dt_tb_room_q]) VALUES
    (N'201','2024-02-15 10:00:00',CAST('2024-02-15 12:30:00' AS DATETIME),N'กุญแจห้อง',N'0',N'แจ้งเตือน',N''),
    (N'102','2024-02-15 11:00:00',N'',N'กุญแจห้อง',N'0',N'',N'');

-- FrmReportSale1: its units and room types, and the code that allows a delete.
INSERT INTO [productunit] ([unitnumber],[unitname]) VALUES (1,N'ห้อง'),(2,N'ชั่วโมง');
INSERT INTO [roomtype] ([roomtypeid],[roomtypename]) VALUES (1,N'Standard'),(2,N'Deluxe');
INSERT INTO [authorize] ([editrecipe]) VALUES (N'9999');

-- FrmReportCancelSale, FrmReportMudjumRec, FrmReportCoupon: one row each on the day.
INSERT INTO [tbsalecancel] ([salecancel_key],[sale_key],[salecancel_order],[salecancel_billnumber],[salecancel_price],[salecancel_total],[salecancel_receive],[salecancel_change],[salecancel_companyname],[salecancel_date],[salemodel_name]) VALUES
    (N'C1',N'S1',N'ORD-01',N'B-0001',100,100,100,0,N'บริษัท ก',N'2024-02-15 09:00:00',N'ขายหน้าร้าน');
INSERT INTO [Mudjum_RequestBuy_Total] ([Mudjum_RequestBuy],[DeliveryDate],[Layer2],[Layer3],[Description],[ValueTotal],[ApproveTotalName],[NameRequestBuy],[DateApprove],[Systems]) VALUES
    (N'ใบขอเบิกของ','2024-02-15',N'แม่บ้าน',N'ของใช้',N'กระดาษชำระ',250,N'หัวหน้าบัญชี',N'สมชาย',NULL,N'คลัง'),
    (N'ใบขอเบิกของ','2024-02-15',N'ครัว',N'อาหาร',N'ไข่ไก่',120.5,N'ผจก.ส่วน',N'สมหญิง','2024-02-16',N'คลัง');
INSERT INTO [vcoupon_sale_coupon] ([saledent_date],[saledent_netprice_coupon_wait],[saledent_netprice],[sale_type_name],[saledent_coupon],[saledent_ispay]) VALUES
    ('2024-02-15 07:30:00',0,150,N'อาหารเช้า',N'CP-001',1);

-- FrmReportCancel: a booking term on the day, in a room of a project.
INSERT INTO [roomterm] ([roomtermID],[roomID],[dbook],[remark],[roompriceID]) VALUES (31,5,'2024-02-15 09:30:00',N'ยกเลิกการจอง',1);
INSERT INTO [Room] ([RoomNO],[roomID],[projectID]) VALUES (N'305',5,2);
INSERT INTO [project] ([projectID],[projectname]) VALUES (2,N'อาคาร B');
