-- The sample data dictionary, a stand-in for the dictionary that MyProcedure belongs to:
--   sqlite3 aep_tutorial.add < stubs/aep_tutorial.sql
create table products (mfr_id char(3), product_id char(5), description varchar(20), price decimal(9,2), qty_on_hand integer);
create table orders (order_num integer, mfr_id char(3), product_id char(5), qty integer, amount decimal(9,2));

insert into products values ('REI', 'R100', 'Hinge pin', 12.50, 40);
insert into products values ('REI', 'R200', 'Bracket', 30.00, 10);
insert into products values ('REI', 'R300', 'Spring', 2.25, 500);
insert into products values ('ACM', 'A10', 'Widget', 107.00, 25);
insert into products values ('ACM', 'A20', 'Gadget', 55.00, 3);

insert into orders values (1, 'REI', 'R100', 4, 50.00);
insert into orders values (2, 'ACM', 'A10', 1, 107.00);
