-- Try data for both backends: site TESTHOTEL, KeyA password A1B2, building 1 with floor 2, rooms 201 and 202, trunk CO1.
INSERT INTO scf_main VALUES (1,4);
INSERT INTO renveto_config (ID,SiteName,Password,RoomOption,StartWritePage,FunctionPart1) VALUES (1,'TESTHOTEL','A1B2',0,1,0);
INSERT INTO renveto_building VALUES (1,1,'Main');
INSERT INTO renveto_floor (ID,BuildingID,FloorNO) VALUES (1,1,2);
INSERT INTO room (ID,RoomNO,RoomName,RoomGroup,FloorID,RoomCardIndex) VALUES (1,'201','Room 201',1,1,201),(2,'202','Room 202',1,1,202),(3,'CO1','Trunk 1',0,1,0);
